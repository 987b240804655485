' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modJumpsuitPantStyles

	Private dpP0 As modStructures.Point2d
	Private dpP1 As modStructures.Point2d
	Private dpP2 As modStructures.Point2d
	Private LegLength As Double
	Private P0 As modStructures.Point2d
	Private P1 As modStructures.Point2d
	Private FExtension As Double
	Private BUDartPoint As modStructures.Point2d
	Private BExtension As Double
	Private FSideHem As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private CbWaistPt As modStructures.Point2d
	Private WaistLeftDart As modStructures.Point2d
	Private WaistRightDart As modStructures.Point2d
	Private BWDart As Double
	Private FWaist As Double
	Private FSideWaist As modStructures.Point2d
	Private BSideWaist As modStructures.Point2d
	Private FHip As Double
	Private BWaist As Double
	Private FMidHip As modStructures.Point2d
	Private BMidHip As modStructures.Point2d
	Private FSideHip As modStructures.Point2d
	Private BSideHip As modStructures.Point2d
	Private CfWaistPt As modStructures.Point2d
	Private CenterHem As modStructures.Point2d
	Private FDart As Double
	Private LDart1 As modStructures.Point2d
	Private DartPt1 As modStructures.Point2d
	Private RDart1 As modStructures.Point2d
	Private RDart2 As modStructures.Point2d
	Private LDart2 As modStructures.Point2d
	Private DartPt2 As modStructures.Point2d
	Private FMidCrotch As modStructures.Point2d
	Private BMidCrotch As modStructures.Point2d
	Private SsPivotPt As modStructures.Point2d
	Private INPivotPt As modStructures.Point2d
	Private SsAtKnee As modStructures.Point2d
	Private InseamAtKnee As modStructures.Point2d
	Private BCrotchPt As modStructures.Point2d
	Private FGrain As Double
	Private BGrain As Double
	Private FHem As Double
	Private BHem As Double
	Private FCrotchExt As Double
	Private BCrotchExt As Double
	Private Ss As modStructures.Point2d
	Private Inseam As modStructures.Point2d
	Private CrotchInt As modStructures.Point2d
	Private MidCrotch As modStructures.Point2d
	Private FCrotchPt As modStructures.Point2d
	Private BDart As Double
	Private SDart As Double
	Private InseamDiff As Double
	Private Crotch As Double
	Private dDartAngle As Double
	Private MidHip As modStructures.Point2d

	'*********************************************************************************
	' SUBROUTINE: CoverallSlacksBack
	'*********************************************************************************
	'
	' Description: This routine creates the coverall slacks block and saves it.
	'
	'
	'*********************************************************************************
	Friend Sub CoverallSlacksBack()
		
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
		
		modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		modPantLengths.SlackBackPantLength(Ss, Inseam)
		
		InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
		InseamAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
		SsAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		'Left waist modifications
		Select Case modStructures.udtStyleText.UStyle
			' Overalls skip the back hip marker and tick. All other styles get them.
			Case "Overalls"
			Case Else
                modMarkings.FilledRectangleMarking((BSideHip))
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y - (1 + modStructures.udtSetting.HipShape)
				modFunctionCalls.AddLineBP(BSideHip, dpP1)
		End Select
		
		'This object draws the backside seam hip grainline
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y
		
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y + 2
        modMarkings.DrawGrainline((dpP0), (dpP1))
		
		'This object draws the knee.
		If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
			modMarkings.DrawBackKneeline(InseamAtKnee, SsAtKnee)
			gdBKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
		End If
		
		'This object draws the back crotch
        modFunctionCalls.AddArcBP((BMidHip), (BMidCrotch), (BCrotchPt))
		LegLength = modCalculations.LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		
		' ** Calculate crotch length ** 8/28/2000
		gdBCrotchLength = modCalculations.LINELENGTH(CbWaistPt, BMidHip) + LegLength
		
		modPantLengths.DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
		
		If modStructures.udtStyle.PantsHemline = 5 Then
			Select Case modStructures.udtStyle.PantLegStyle
				Case 2
					dpP0.X = BSideHip.X
					dpP0.Y = BSideWaist.Y - (modStructures.udtSetting.HipDepth + 1)
					dpP1.X = BCrotchPt.X
					dpP1.Y = BCrotchPt.Y
					modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
				Case 1, 4 ' Straight
					dpP0.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					dpP1.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
			End Select
		Else
			modPantLengths.DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
		End If
		
		dpP0.X = modGlobals.gdBackXOffset
		dpP0.Y = -CfWaistPt.Y
		modMarkings.SeparatePieces(112, dpP0)
		
		modMarkings.ChangeJumpsuitLayers(112, 104)
		
		'Blue multicolor pen
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
		
	End Sub

    '*********************************************************************************
    ' SUBROUTINE: OverallSlacksFront
    '*********************************************************************************
    '
    ' Description: This routine creates the overall slacks block and saves it.
    '
    '
    '*********************************************************************************
    Friend Sub OverallSlacksFront()

        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            modPantLengths.SlackFrontPantLength(Ss, Inseam)

            'Draws the waist, side seam, and knee line
            modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            'Left waist modifications
            FSideWaist.X = FSideHip.X

            'Draws the knee line
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline((dpP0), (dpP1))

            'Draws the front crotch
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Select Case udtStyle.UClosure
                Case 1, 2
                    ' Closures 1 and 2 draw centre front as a marking. Other closures draw a plain
                    ' line.
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)


            'Draws the slacks hemline
            If udtStyle.PantsHemline = 5 Then
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff((dpP0), Ss, (dpP1), Inseam)
                    Case 1, 4 ' Straight
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
                End Select
            Else
                'Draws the hemline
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            End If
            dpP0.X = 0
            dpP0.Y = -CfWaistPt.Y
            SeparatePieces(108, dpP0)

            ChangeJumpsuitLayers(108, 100)


            'Blue multicolor pen
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            gdSloperYOffset = CfWaistPt.Y

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

	'*********************************************************************************
	' SUBROUTINE: CoverallSlacks
	'*********************************************************************************
	'
	' Description: This routine creates the coverall slacks block and saves it.
	'
	'
	'*********************************************************************************
	Friend Sub CoverallSlacks()
		
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
			
			modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			modPantLengths.SlackFrontPantLength(Ss, Inseam)
			
			'Draws the waist, side seam, and knee line
			modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			' Draws filled in side hip square
            modMarkings.FilledRectangleMarking((FSideHip))
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
			modFunctionCalls.AddLineBP(FSideHip, dpP1)
			
			'Draws the knee line
			If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
				modMarkings.DrawKneeline(InseamAtKnee, SsAtKnee)
				gdFKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
			End If
			
			dpP0.X = FSideHip.X + FGrain
			dpP0.Y = FSideHip.Y
			
			dpP1.X = FSideHip.X + FGrain
			dpP1.Y = Ss.Y + 2
            modMarkings.DrawGrainline((dpP0), (dpP1))
			
			' Draw front crotch arc
			modFunctionCalls.AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			' Coverall crotch length is the straight centre front from waist to FMidHip plus this
			' arc.
			LegLength = modCalculations.LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			
			' ** Calculate crotch length ** 8/28/2000
			gdFCrotchLength = modCalculations.LINELENGTH(CfWaistPt, FMidHip) + LegLength
			
			modPantLengths.DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
			
			'Draws the slacks hemline
			If modStructures.udtStyle.PantsHemline = 5 Then
				Select Case modStructures.udtStyle.PantLegStyle
					Case 2
						dpP0.X = FSideHip.X
						dpP0.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
						dpP1.X = FCrotchExt - 0.75
						dpP1.Y = FCrotchPt.Y - FCrotchExt
						modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
					Case 1, 4 ' Straight
						dpP0.X = FSideHip.X + FGrain + FHem / 2 + modStructures.udtSetting.KneeCir
						dpP0.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						dpP1.X = FSideHip.X + FGrain - FHem / 2 + modStructures.udtSetting.KneeCir
						dpP1.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
				End Select
			Else
				modPantLengths.DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
			End If
			
			dpP0.X = 0
			dpP0.Y = -CfWaistPt.Y
			modMarkings.SeparatePieces(108, dpP0)
			
			modMarkings.ChangeJumpsuitLayers(108, 100)
			
			'Blue multicolor pen
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
			
			gdSloperYOffset = CfWaistPt.Y
			
		Catch ex As System.Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
		
	End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitPrincessSeamPantFront
	'*********************************************************************************
	'
	' Description: This routine uses the block data to draw the front
	'              and sideseam section for the princess seam slack
	'              jumpsuit.
	'
	'*********************************************************************************
	Friend Sub JumpsuitPrincessSeamPantFront()
		
		Dim FUniformDart As Double
		Dim RightDart As modStructures.Point2d
		Dim DartPoint As modStructures.Point2d
		
		Try
			modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			modPantLengths.SlackFrontPantLength(Ss, Inseam)
			
			'Draws the waist, side seam, and knee line
			modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			'Darts calculations
			modDartCalculations.GetFrontDartPoint(RightDart, DartPoint)
			' Default dart width. It is replaced below only when a dart count is set, so a zero
			' count never divides.
			FUniformDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
			
			' *** If using equal spacing of darts (num of darts defined) then find equal spacing dart width ***
			If modStructures.udtStyle.NumFTorsoDarts > 0 Then
				' Spreads the extra waist evenly over the darts. For example, side waist X -9.75,
				' FWaist 7.75 and 2 darts give 1 per dart.
				FUniformDart = (Math.Abs(FSideWaist.X) - FWaist) / modStructures.udtStyle.NumFTorsoDarts
				
			End If
			
			' The dart point sits LFDartLength below the waist. The two waist legs are centred on
			' it, half the dart width to each side.
			DartPoint.Y = CfWaistPt.Y - modStructures.udtSetting.LFDartLength
			WaistRightDart.X = DartPoint.X + FUniformDart / 2
			WaistRightDart.Y = CfWaistPt.Y
			WaistLeftDart.X = DartPoint.X - FUniformDart / 2
			WaistLeftDart.Y = CfWaistPt.Y
			
			'Left waist modifications
			Select Case modStructures.udtStyle.WaistFit
				Case 2
					' The side waist and side hip both move to the global side waist X. This makes
					' the side seam vertical at that position.
					FSideWaist.X = modGlobals.gdpFSideWaist.X
					' (04-19-05) Need to change side hip line because of extension
					FSideHip.X = FSideWaist.X
				Case 3
					' Unfitted: the bodice's side waist sits above the hip (GetFrontSideWaist), so the side
					' seam runs straight down from it.
					FSideWaist.X = FSideHip.X
				Case Else
					' Needed for fitted barrel. (06/09/2000)
					FSideWaist.X = FSideHip.X + 0.75

			End Select
			
			' Layer 108 holds the centre front piece: the right dart leg, crotch and princess
			' line. Layer 109 below holds the side front piece.
			modGlobals.gActiveCAD.SetLayer(-1, 108)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
			
			modFunctionCalls.AddLineBP(WaistRightDart, DartPoint)
			
			'Draws the front crotch
			modFunctionCalls.AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = modCalculations.LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			' ** Calculate crotch length ** 8/28/2000
			gdFCrotchLength = modCalculations.LINELENGTH(CfWaistPt, FMidHip) + LegLength
			
			dpP1.X = DartPoint.X
			dpP1.Y = Ss.Y
			' The princess line from dart point to hem level is drawn here and again on layer 109.
			' Each piece needs its own copy of the shared seam.
			modFunctionCalls.AddLineBP(DartPoint, dpP1)
			
			'Draws the knee line
			If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
				dpP0.X = DartPoint.X
				dpP0.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
				' This knee segment runs only from the inseam to the princess line. The side
				' piece's segment is added to the total further down.
				modMarkings.DrawKneeline(InseamAtKnee, dpP0)
				gdFKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, dpP0)
			End If
			
			modGlobals.gActiveCAD.SetLayer(-1, 109)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)
			
			modFunctionCalls.AddLineBP(WaistLeftDart, DartPoint)
			
			'Left waist modifications
			Select Case modStructures.udtStyle.WaistFit
				Case 2
					FSideWaist.X = FSideHip.X
			End Select
			
			'Draws the side seam
			Select Case modStructures.udtStyle.WaistFit
				Case 2, 3
					modFunctionCalls.AddLineBP(FSideWaist, FSideHip)
				Case Else
					dpP1.X = FSideHip.X
					dpP1.Y = FSideHip.Y + 0.25
					modFunctionCalls.AddArcBP(FSideWaist, dpP1, FSideHip)
			End Select
			
			'Draws the front hip point
            modMarkings.FilledRectangleMarking((FSideHip))
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
			modFunctionCalls.AddLineBP(FSideHip, dpP1)
			
			dpP1.X = DartPoint.X
			dpP1.Y = Ss.Y
			modFunctionCalls.AddLineBP(DartPoint, dpP1)
			
			'Draws the knee line
			If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
				dpP1.X = DartPoint.X
				dpP1.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
				modMarkings.DrawKneeline(dpP1, SsAtKnee)
				' Front knee width is the sum of the centre and side front segments.
				gdFKneeWidth = gdFKneeWidth + modCalculations.LINELENGTH(SsAtKnee, dpP1)
			End If
			
			modPantLengths.DrawPrincessPantsFrontSSInseam(DartPoint, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
			
			'Draws the slacks hemline
			Select Case modStructures.udtStyle.PantLegStyle
				' Leg styles other than 1, 2 and 5 get no hemline from this routine.
				Case 1, 2, 5
					modPantLengths.DrawPrincessPantsFrontHemline(DartPoint, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
			End Select
			
			dpP0.X = 0
			dpP0.Y = -CfWaistPt.Y
			modMarkings.SeparatePieces(108, dpP0)
			
			' The side piece takes its X from GetSeparatePiecesFrontOffset. Y is reset so both
			' pieces move by the same amount vertically.
			modMarkings.GetSeparatePiecesFrontOffset(dpP0)
			dpP0.Y = -CfWaistPt.Y
			modMarkings.SeparatePieces(109, dpP0)
			
			gdSloperYOffset = -CfWaistPt.Y
			
			modMarkings.ChangeJumpsuitLayers(108, 100)
			modMarkings.ChangeJumpsuitLayers(109, 102)
			
			'Blue multicolor pen
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(102, modLayerConstants.colUSFront, True)
			
		Catch ex As System.Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
		
	End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitSlacks
	'*********************************************************************************
	'
	' Description: This routine creates the jumpsuit slacks block and saves it.
	'
	'
	'*********************************************************************************
	Friend Sub JumpsuitSlacks()
		
		' Front routines trap any exception and pass it to GeneralError with the method name.
		' Whatever was already drawn on layer 108 stays there.
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
			
			' Every routine starts here so the block points are taken fresh from the sloper before
			' any of them are changed.
			modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			' Ss and Inseam are the hem ends of the leg. The grainline stops 2 above Ss.Y.
			modPantLengths.SlackFrontPantLength(Ss, Inseam)
			
			'Draws the waist, side seam, and knee line
			modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			'Left waist modifications
			Select Case modStructures.udtStyle.WaistFit
				Case 2, 3
					' With WaistFit 2, and Unfitted (3, whose bodice side waist sits above the hip,
					' GetFrontSideWaist), the side waist sits right above the hip, so the side seam
					' becomes a straight line.
					FSideWaist.X = FSideHip.X
			End Select
			
			'Draws the side seam
			Select Case modStructures.udtStyle.WaistFit
				Case 2, 3
					modFunctionCalls.AddLineBP(FSideWaist, FSideHip)
				Case Else
					dpP1.X = FSideHip.X
					dpP1.Y = FSideHip.Y + 0.25
					' Three-point arc: from the side waist, through a point 0.25 above the hip on
					' its vertical, to the hip.
					modFunctionCalls.AddArcBP(FSideWaist, dpP1, FSideHip)
			End Select
			
			'Draws the front hip point
            modMarkings.FilledRectangleMarking((FSideHip))
			dpP1.X = FSideHip.X
			' The hip tick is 1 + HipShape long. For example, HipShape 0.5 gives 1.5.
			dpP1.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
			modFunctionCalls.AddLineBP(FSideHip, dpP1)
			
			'Draws the knee line
			If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
				modMarkings.DrawKneeline(InseamAtKnee, SsAtKnee)
				gdFKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
			End If
			
			'Draws grainline at side hip
			dpP0.X = FSideHip.X + FGrain
			dpP0.Y = FSideHip.Y
			
			dpP1.X = FSideHip.X + FGrain
			dpP1.Y = Ss.Y + 2
            modMarkings.DrawGrainline((dpP0), (dpP1))
			
			'Draws the front crotch
			modFunctionCalls.AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			
			' ** Calculate crotch length ** 8/28/2000
			gdFCrotchLength = modCalculations.LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			
			'Draws inseam, side seam, and ss
			modPantLengths.DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
			
			'Draws the slacks hemline
			If modStructures.udtStyle.PantsHemline = 5 Then
				' When PantsHemline is 5, leg styles other than 1, 2 and 4 get no hem from this
				' routine.
				Select Case modStructures.udtStyle.PantLegStyle
					Case 2
						dpP0.X = FSideHip.X
						dpP0.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
						dpP1.X = FCrotchExt - 0.75
						' Example: FCrotchExt 2 and FCrotchPt.Y 30 give the cuff's crotch-side
						' point (1.25, 28).
						dpP1.Y = FCrotchPt.Y - FCrotchExt
						modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
					Case 1, 4 ' Straight
						' Knee-height points at grain ± half the hem, shifted by KneeCir. Example:
						' FSideHip.X -9, FGrain 4.5, FHem 8 and KneeCir 0.5 give X 0 and -8.
						dpP0.X = FSideHip.X + FGrain + FHem / 2 + modStructures.udtSetting.KneeCir
						dpP0.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						dpP1.X = FSideHip.X + FGrain - FHem / 2 + modStructures.udtSetting.KneeCir
						dpP1.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
				End Select
			Else
				modPantLengths.DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
			End If
			
			dpP0.X = 0
			dpP0.Y = -CfWaistPt.Y
			modMarkings.SeparatePieces(108, dpP0)
			
			' AddSeams below is given layer 100, the target named here, not 108 where the outline
			' was drawn.
			modMarkings.ChangeJumpsuitLayers(108, 100)
			
			'Blue multicolor pen
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
			
			' Set only by the front routines. Later routines read it.
			gdSloperYOffset = CfWaistPt.Y
			
		Catch ex As System.Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
		
	End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitPrincessSeamPantBack
	'*********************************************************************************
	'
	' Description: This routine uses the block data to draw the back
	'              and sideseam section for the princess seam slack
	'              jumpsuit.
	'
	'
	'*********************************************************************************
	Friend Sub JumpsuitPrincessSeamPantBack()
		
		Dim BHip As Double
		Dim DartPoint As modStructures.Point2d

        modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

		modPantLengths.SlackBackPantLength(Ss, Inseam)
		
		'Darts calculations
		modDartCalculations.GetBackDartPoint(BUDartPoint, dpP0)
		
        ' Default back dart width. It is replaced below only when NumBTorsoDarts is positive.
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
		
		InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
		InseamAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
		SsAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		If modStructures.udtStyle.NumBTorsoDarts > 0 Then
			' Waist span from centre back to side waist, less the waist, divided per dart.
			' Example: gdBodyWidth 20, BSideHip.X -9, BWaist 8.25 and 2 darts give (20 - 9 - 0.75
			' - 8.25) / 2 = 1.
			BWDart = ((modGlobals.gdBodyWidth - Math.Abs(BSideHip.X) - 0.75) - BWaist) / modStructures.udtStyle.NumBTorsoDarts
		End If
		
		WaistLeftDart.X = BUDartPoint.X - BWDart / 2
		WaistLeftDart.Y = CbWaistPt.Y
		
		WaistRightDart.X = BUDartPoint.X + BWDart / 2
		WaistRightDart.Y = CbWaistPt.Y
		
		DartPoint.X = BUDartPoint.X
		DartPoint.Y = CbWaistPt.Y - modStructures.udtSetting.LBDartLength
		
		'Left waist modifications
		Select Case modStructures.udtStyle.WaistFit
			Case 2
				BSideWaist.X = modGlobals.gdpBSideWaist.X
				BSideHip.X = BSideWaist.X
			Case 3
				' Unfitted: the bodice's side waist sits above the hip (GetBackSideWaist), so the side
				' seam runs straight down from it.
				BSideWaist.X = BSideHip.X
			Case Else
				' The back side waist sits 0.75 toward centre back from the side hip.
				BSideWaist.X = BSideHip.X - 0.75
		End Select
		
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
		
		modFunctionCalls.AddLineBP(WaistLeftDart, DartPoint)
		
		'Draws the back crotch
		modFunctionCalls.AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

		LegLength = modCalculations.LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		gdBCrotchLength = modCalculations.LINELENGTH(CbWaistPt, BMidHip) + LegLength
		
		dpP1.X = DartPoint.X
		dpP1.Y = Ss.Y
		' This princess line is drawn again on layer 113, so the back and side back pieces each
		' have the seam.
		modFunctionCalls.AddLineBP(DartPoint, dpP1)
		
		'Draws the knee line
		If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
			dpP1.X = DartPoint.X
			dpP1.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
			modMarkings.DrawBackKneeline(InseamAtKnee, dpP1)
			gdBKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, dpP1)
		End If
		
		gActiveCAD.SetLayer(-1, 113)
		gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)
		
		modFunctionCalls.AddLineBP(WaistRightDart, DartPoint)
	
		'Left waist modifications
		Select Case modStructures.udtStyle.WaistFit
			Case 2, 3
				modFunctionCalls.AddLineBP(BSideWaist, BSideHip)
			Case Else
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + 0.25
				modFunctionCalls.AddArcBP(BSideHip, dpP1, BSideWaist)
				
		End Select
		
		'This object draws the side seam hip point
        modMarkings.FilledRectangleMarking((BSideHip))
		
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + modStructures.udtSetting.HipShape)
		modFunctionCalls.AddLineBP(BSideHip, dpP1)
		
		dpP1.X = DartPoint.X
		dpP1.Y = Ss.Y
		modFunctionCalls.AddLineBP(DartPoint, dpP1)
		
		'This object draws the knee.
		If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
			dpP0.X = DartPoint.X
			dpP0.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
			modMarkings.DrawBackKneeline(dpP0, SsAtKnee)
			' Back knee width is the sum of the centre back and side back segments.
			gdBKneeWidth = gdBKneeWidth + modCalculations.LINELENGTH(dpP0, SsAtKnee)
		End If
		
		modPantLengths.DrawPrincessPantsBackSSInseam(DartPoint, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
		
		'Draws the slacks hemline
		Select Case modStructures.udtStyle.PantLegStyle
			Case 1, 2, 5
				modPantLengths.DrawPrincessPantsBackHemline(DartPoint, Ss, Inseam, BSideHip)
		End Select
		
		dpP0.X = modGlobals.gdBackXOffset
		dpP0.Y = -CbWaistPt.Y
		modMarkings.SeparatePieces(112, dpP0)
		
		' The side back piece keeps the Y offset set above and changes only X.
		dpP0.X = modGlobals.gdSideBackXOffset
		modMarkings.SeparatePieces(113, dpP0)
		
		modMarkings.ChangeJumpsuitLayers(112, 104)
		modMarkings.ChangeJumpsuitLayers(113, 105)
		
		'Blue multicolor pen
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(105, modLayerConstants.colUSBack, True)
		
	End Sub

	Friend Sub JumpsuitSlacksBack()
		
		' Back routines have no exception handler, so an error reaches the caller with the drawing
		' partly done.
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
		
		modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		modPantLengths.SlackBackPantLength(Ss, Inseam)
		modSlackStyles.GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
		
		'Left waist modifications
		Select Case modStructures.udtStyle.WaistFit
			Case 2, 3
				BSideWaist.X = BSideHip.X
			Case Else
				' The back side waist sits 0.75 toward centre back from the side hip.
				BSideWaist.X = BSideHip.X - 0.75
		End Select
		
		BSideWaist.Y = BSideWaist.Y
		
		'Draws the waistline
		Select Case modStructures.udtStyle.ULength
			Case 1, 2
				modFunctionCalls.AddLineBP(CbWaistPt, BSideWaist)
		End Select
		
		'Draws the side seam
		Select Case modStructures.udtStyle.WaistFit
			Case 2, 3
				modFunctionCalls.AddLineBP(BSideWaist, BSideHip)
			Case Else
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + 0.25
				modFunctionCalls.AddArcBP(BSideHip, dpP1, BSideWaist)
		End Select
		
		'This object draws the side seam hip point
        modMarkings.FilledRectangleMarking((BSideHip))
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + modStructures.udtSetting.HipShape)
		modFunctionCalls.AddLineBP(BSideHip, dpP1)
		
		'This object draws the backside seam hip grainline
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y
		
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y + 2
        modMarkings.DrawGrainline((dpP0), (dpP1))
		
		'This object draws the knee.
		If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
			modMarkings.DrawBackKneeline(InseamAtKnee, SsAtKnee)
			gdBKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
		End If
		
		' A straight centre back segment from half hip depth to BMidHip is added only when
		' BCrotchHeight is negative.
		If modStructures.udtSetting.BCrotchHeight < 0 Then
			dpP0.X = BMidHip.X
			dpP0.Y = CbWaistPt.Y - (modStructures.udtSetting.HipDepth / 2)
			modFunctionCalls.AddLineBP(dpP0, BMidHip)
		End If
		
		'This object draws the back crotch
		modFunctionCalls.AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		
		' ** Calculate crotch length ** 8/28/2000
		gdBCrotchLength = modCalculations.LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		
		'Draws inseam, side seam, and ss
		modPantLengths.DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
		
		If modStructures.udtStyle.PantsHemline = 5 Then
			Select Case modStructures.udtStyle.PantLegStyle
				Case 2
					dpP0.X = BSideHip.X
					' The back cuff's side point is HipDepth + 1 below the side waist. For
					' example, HipDepth 8 puts it 9 down.
					dpP0.Y = BSideWaist.Y - (modStructures.udtSetting.HipDepth + 1)
					dpP1.X = BCrotchPt.X
					dpP1.Y = BCrotchPt.Y
					modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
				Case 1, 4 ' Straight
					dpP0.X = BSideHip.X - BGrain - BHem / 2 - modStructures.udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					dpP1.X = BSideHip.X - BGrain + BHem / 2 + modStructures.udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
			End Select
		Else
			'This object draws the back hemline
			modPantLengths.DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
		End If
		
		dpP0.X = modGlobals.gdSloperXOffset
		dpP0.Y = -CfWaistPt.Y
		modMarkings.SeparatePieces(112, dpP0)
		
		modMarkings.ChangeJumpsuitLayers(112, 104)
		
		'Blue multicolor pen
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
		
	End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitCulottesFront
	'*********************************************************************************
	'
	' Description: This routine uses the block data to draw the front
	'              culottes pants for the culotte jumpsuit. It also
	'              adds the darts to the blocks.
	'
	'
	'*********************************************************************************
	Friend Sub JumpsuitCulottesFront()
		
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
			
			modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			'Darts calculations
			modCalcPantDarts.CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
			
			'The object draws the waist, side seam, and knee line
			modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			modNecklineCalculations.GetExtensions(FExtension, BExtension)
			
			' Culotte dimensions
			Crotch = modGlobals.gdCrotchDepth + modStructures.udtSetting.CrotchEase
			
			' Culotte points
			CenterHem.X = FCrotchPt.X
			' CenterHem starts at Y 0 directly below the crotch point and is moved up to the
			' finished length two lines below.
			CenterHem.Y = 0
			
			' Changes front waist line to reflect hip being equal to waist
			modGlobals.gdFWaistLength = FWaist
			
			' Initialize parameters to determine culotte flare
			dpP0.X = 0
			dpP0.Y = CfWaistPt.Y
			
			dpP1.X = 0
			dpP1.Y = 0
			
			' PantFlare is turned into an angle using the vertical from the waist down to Y 0. The
			' side seam is rotated by this angle.
			dDartAngle = INCHtoRAD(dpP0, dpP1, modStructures.udtSetting.PantFlare)
			
			InseamDiff = LINELENGTH((CenterHem), FCrotchPt)
			' Worked example: crotch point at Y 30 and CenterHem at Y 0 give InseamDiff 30. With
			' PantsFinLength 12, CenterHem moves 18 toward the crotch and lands at Y 18, 12 below
			' it.
			Locate(CenterHem, FCrotchPt, InseamDiff - modStructures.udtSetting.PantsFinLength, CenterHem)
			
			dpP0.X = FSideWaist.X
			dpP0.Y = CenterHem.Y
			
			LegLength = LINELENGTH(FSideWaist, dpP0)
			' The front uses -dDartAngle and JumpsuitCulottesBack uses +dDartAngle, so the two
			' pieces flare as mirror images.
			LinePt(FSideWaist, dpP0, LegLength, -dDartAngle, FSideHem)
			
			' The rotated point is put back on the hem's horizontal, so the hemline from CenterHem
			' to FSideHem is level.
			FSideHem.Y = CenterHem.Y
			
			modFunctionCalls.AddLineBP(FSideHem, FSideWaist)
			' JumpsuitCulottesBack trims its side seam to this length, so the front must run
			' first.
			gdFSideseamLength = LINELENGTH(FSideWaist, FSideHem)
			
			' The hip marker goes HipDepth down the slanted side seam from the waist, not straight
			' down.
			Locate(FSideWaist, FSideHem, modStructures.udtSetting.HipDepth, dpP0)
			
            modMarkings.FilledRectangleMarking((dpP0))
			
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - 2
			
			dpP1.X = FSideHip.X / 2
			dpP1.Y = CenterHem.Y + 2
            modMarkings.DrawGrainline((dpP0), (dpP1))
			
			'Draws the front crotch
			dpP1.X = FMidHip.X
			' The crotch arc's middle point sits 0.25 below FMidHip on its vertical. This keeps
			' the arc close to the centre line at the top.
			dpP1.Y = FMidHip.Y - 0.25
			modFunctionCalls.AddArcBP(FMidHip, dpP1, FCrotchPt)
			
			LegLength = modCalculations.LENGTHOFARC(FMidHip, dpP1, FCrotchPt)
			' Front crotch length here is the straight centre front from waist to FMidHip plus the
			' arc.
			gdFCrotchLength = modCalculations.LINELENGTH(CfWaistPt, FMidHip) + LegLength
			
			modFunctionCalls.AddLineBP(CenterHem, FCrotchPt)
			modFunctionCalls.AddLineBP(CenterHem, FSideHem)
			gdFHemline = LINELENGTH(CenterHem, FSideHem)
			
			If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
				'Draws the knee line
				modMarkings.DrawKneeline(InseamAtKnee, SsAtKnee)
				gdFKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
			End If
			
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Pants Front"
			modText.DrawText(dpP0, 108)
			
			dpP0.X = 0
			dpP0.Y = -CfWaistPt.Y
			modMarkings.SeparatePieces(108, dpP0)
			
			modMarkings.ChangeJumpsuitLayers(108, 100)
			
			'Blue multicolor pen
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
			
			gdSloperYOffset = CfWaistPt.Y
			
		Catch ex As System.Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
		
	End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitCulottesBack
	'*********************************************************************************
	'
	' Description: This routine uses the block data to draw the back
	'              culottes pants for the culottes jumpsuit . It also
	'              adds the darts to the blocks.
	'
	'
	'*********************************************************************************
	Friend Sub JumpsuitCulottesBack()
		
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
		
		' Get Culotte dimensions
		modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		' Get dart points
		modCalcPantDarts.CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)
		
		Crotch = modGlobals.gdCrotchDepth + modStructures.udtSetting.CrotchEase
		
		' Culotte points
		BMidHip.X = CbWaistPt.X + modStructures.udtSetting.BCrotchWidth
		BMidHip.Y = CbWaistPt.Y - Crotch / 2 + modStructures.udtSetting.BCrotchHeight
		
		modGlobals.gdBWaistLength = BWaist
		
		InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
		InseamAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
		SsAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		dpP0.X = 0
		dpP0.Y = CfWaistPt.Y
		
		dpP1.X = 0
		dpP1.Y = 0
		
		dDartAngle = modCalculations.INCHtoRAD(dpP0, dpP1, modStructures.udtSetting.PantFlare)
		
		' The back centre hem starts BCrotchExt beyond centre back, then is moved up to the
		' finished length as on the front.
		CenterHem.X = CbWaistPt.X - BCrotchExt
		CenterHem.Y = 0
		
		InseamDiff = LINELENGTH((CenterHem), BCrotchPt)
        modCalculations.Locate(CenterHem, BCrotchPt, InseamDiff - modStructures.udtSetting.PantsFinLength, CenterHem)
		
		dpP0.X = BSideWaist.X
		dpP0.Y = CenterHem.Y
		
		LegLength = LINELENGTH(BSideWaist, dpP0)
		LinePt(BSideWaist, dpP0, LegLength, dDartAngle, BSideHem)
		
		BSideHem.Y = CenterHem.Y
		
		' Moves the side waist to gdFSideseamLength from the side hem, so the back side seam
		' matches the front. It uses whatever value the last front routine stored.
		Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)
		
		modFunctionCalls.AddLineBP(BSideWaist, BSideHem)
		
		Locate(BSideWaist, BSideHem, modStructures.udtSetting.HipDepth, dpP0)
        modMarkings.RectangleMarking((dpP0))
		
		modFunctionCalls.AddLineBP(CenterHem, BCrotchPt)
		modFunctionCalls.AddLineBP(BSideHem, CenterHem)
		gdBHemline = LINELENGTH(CenterHem, BSideHem)
		
		' training supers center back notch
		modFunctionCalls.AddLineBP(BMidHip, CbWaistPt)
		' Here LegLength is the straight centre back length. It is added to the crotch arc two
		' lines below.
		LegLength = LINELENGTH(BMidHip, CbWaistPt)
		
		'Draws the back crotch
		dpP1.X = BMidHip.X
		dpP1.Y = BMidHip.Y - 0.25
		' This arc runs from the crotch point up to BMidHip, the reverse of the order the other
		' routines use. Its middle point is 0.25 below BMidHip.
		modFunctionCalls.AddArcBP(BCrotchPt, dpP1, BMidHip)
		gdBCrotchLength = modCalculations.LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength
		
		dpP0.X = CbWaistPt.X + 2
		dpP0.Y = CenterHem.Y + 2
		
		dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbWaistPt.Y - 2
        modMarkings.DrawGrainline((dpP0), (dpP1))
		
		If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
			modMarkings.DrawBackKneeline(InseamAtKnee, SsAtKnee)
			gdBKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
		End If
		
		dpP0.X = CbWaistPt.X + 2
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Back"
		modText.DrawText(dpP0, 112)
		
		dpP0.X = modGlobals.gdSloperXOffset
		dpP0.Y = -CfWaistPt.Y
		modMarkings.SeparatePieces(112, dpP0)
		
		modMarkings.ChangeJumpsuitLayers(112, 104)
		
		'Blue multicolor pen
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
		
	End Sub

	Friend Sub JumpsuitSlacksForWaist()
		
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
			
			modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			modPantLengths.SlackFrontPantLength(Ss, Inseam)
			
			modSheathWaistDarts.JumpsuitFrontWaistDarts(CfWaistPt)
			
			'The object draws the waist, side seam, and knee line
			modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			modNecklineCalculations.GetExtensions(FExtension, BExtension)
			
			'Left waist modifications
			Select Case modStructures.udtStyle.WaistFit
				Case 3
					FSideWaist.X = FSideHip.X
			End Select
			
			Select Case modStructures.udtStyle.UClosure
				Case 1, 2, 7, 13
					modMarkings.DrawCF(CfWaistPt, FMidHip)
					' The three lines make a rectangle beyond centre front (X = 0), FExtension
					' wide, from the waist down to mid hip.
					dpP0.X = FExtension
					dpP0.Y = CfWaistPt.Y
					modFunctionCalls.AddLineBP(CfWaistPt, dpP0)
					dpP0.X = FExtension
					dpP0.Y = CfWaistPt.Y
					dpP1.X = FExtension
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(dpP0, dpP1)
					dpP1.X = FExtension
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(FMidHip, dpP1)
				Case 8
					modMarkings.DrawCF(CfWaistPt, FMidHip)
					' Closure 8 uses three times the extension. For example, FExtension 1.25 gives
					' 3.75.
					dpP0.X = FExtension * 3
					dpP0.Y = CfWaistPt.Y
					modFunctionCalls.AddLineBP(CfWaistPt, dpP0)
					dpP0.X = FExtension * 3
					dpP0.Y = CfWaistPt.Y
					dpP1.X = FExtension * 3
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(dpP0, dpP1)
					dpP1.X = FExtension * 3
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(FMidHip, dpP1)
				Case Else
					modFunctionCalls.AddLineBP(CfWaistPt, FMidHip)
			End Select
			
			modFunctionCalls.AddLineBP(CfWaistPt, FSideWaist)
			
			'Draws the side seam
			Select Case modStructures.udtStyle.WaistFit
				Case 3
					modFunctionCalls.AddLineBP(FSideWaist, FSideHip)
				Case Else
					dpP1.X = FSideHip.X
					dpP1.Y = FSideHip.Y + 0.25
					modFunctionCalls.AddArcBP(FSideWaist, dpP1, FSideHip)
			End Select
			
			'Draws the front hip point
            modMarkings.FilledRectangleMarking((FSideHip))
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
			modFunctionCalls.AddLineBP(FSideHip, dpP1)
			
			'Draws the knee line
			If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
				modMarkings.DrawKneeline(InseamAtKnee, SsAtKnee)
				gdFKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
			End If
			
			'Draws grainline at side hip
			dpP0.X = FSideHip.X + FGrain
			dpP0.Y = FSideHip.Y
			
			dpP1.X = FSideHip.X + FGrain
			dpP1.Y = Ss.Y + 2
            modMarkings.DrawGrainline((dpP0), (dpP1))
			
			' A straight centre front segment from half hip depth to FMidHip is added only when
			' FCrotchHeight is negative.
			If modStructures.udtSetting.FCrotchHeight < 0 Then
				dpP0.X = FMidHip.X
				dpP0.Y = CfWaistPt.Y - (modStructures.udtSetting.HipDepth / 2)
				modFunctionCalls.AddLineBP(dpP0, FMidHip)
			End If
			
			'Draws the front crotch
			modFunctionCalls.AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			
			' ** Calculate crotch length ** 8/28/2000
			gdFCrotchLength = modCalculations.LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			
			modPantLengths.DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
			
			'Draws the slacks hemline
			If modStructures.udtStyle.PantsHemline = 5 Then
				Select Case modStructures.udtStyle.PantLegStyle
					Case 2
						dpP0.X = FSideHip.X
						dpP0.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
						dpP1.X = FCrotchExt - 0.75
						dpP1.Y = FCrotchPt.Y - FCrotchExt
						modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
					Case 1, 4 ' Straight
						dpP0.X = FSideHip.X + FGrain + FHem / 2 + modStructures.udtSetting.KneeCir
						dpP0.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						dpP1.X = FSideHip.X + FGrain - FHem / 2 + modStructures.udtSetting.KneeCir
						dpP1.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
				End Select
			Else
				modPantLengths.DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
			End If
			
			' The label goes halfway between the side hip and centre front, 1 below the dart
			' length.
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - (modStructures.udtSetting.LFDartLength + 1)
			gsPieceName = "Pants Front"
			modText.DrawText(dpP0, 108)
			
			'Blue multicolor pen
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(108, modLayerConstants.colLFront, True)
			
			dpP0.X = 0
			' This piece is placed 5 lower than in JumpsuitSlacks.
			dpP0.Y = -(CfWaistPt.Y + 5)
			modMarkings.SeparatePieces(108, dpP0)
			
			gdSloperYOffset = CfWaistPt.Y
			
		Catch ex As System.Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
		
	End Sub

	Friend Sub JumpsuitSlacksBackForWaist()
		
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
		
		modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		modPantLengths.SlackBackPantLength(Ss, Inseam)
		
		modNecklineCalculations.GetExtensions(FExtension, BExtension)
		
		modSheathWaistDarts.JumpsuitBackWaistDarts(CbWaistPt)
		
		InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
		InseamAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
		SsAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		'Left waist modifications
		Select Case modStructures.udtStyle.WaistFit
			Case 3
				BSideWaist.X = BSideHip.X
			Case Else
				BSideWaist.X = BSideHip.X - 0.75
		End Select
		
		BSideWaist.Y = BSideWaist.Y
		
		Select Case modStructures.udtStyle.BClosure
			Case 3
				modMarkings.DrawCB(CbWaistPt, BMidHip)
				' Closure 3 puts a BExtension-wide extension beyond centre back, from the waist
				' down to mid hip.
				dpP0.X = CbWaistPt.X - BExtension
				dpP0.Y = CfWaistPt.Y
				modFunctionCalls.AddLineBP(CbWaistPt, dpP0)
				dpP0.X = CbWaistPt.X - BExtension
				dpP0.Y = CbWaistPt.Y
				dpP1.X = CbWaistPt.X - BExtension
				dpP1.Y = BMidHip.Y
				modFunctionCalls.AddLineBP(dpP0, dpP1)
				dpP1.X = CbWaistPt.X - BExtension
				dpP1.Y = BMidHip.Y
				modFunctionCalls.AddLineBP(BMidHip, dpP1)
			Case Else
				modFunctionCalls.AddLineBP(CbWaistPt, BMidHip)
		End Select
		
		modFunctionCalls.AddLineBP(CbWaistPt, BSideWaist)
		
		'Draws the side seam
		Select Case modStructures.udtStyle.WaistFit
			Case 3
				modFunctionCalls.AddLineBP(BSideWaist, BSideHip)
			Case Else
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + 0.25
				modFunctionCalls.AddArcBP(BSideHip, dpP1, BSideWaist)
		End Select
		
		'This object draws the side seam hip point
        modMarkings.FilledRectangleMarking((BSideHip))
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + modStructures.udtSetting.HipShape)
		modFunctionCalls.AddLineBP(BSideHip, dpP1)
		
		'This object draws the backside seam hip grainline
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y
		
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y + 2
        modMarkings.DrawGrainline((dpP0), (dpP1))
		
		'This object draws the knee.
		If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
			modMarkings.DrawBackKneeline(InseamAtKnee, SsAtKnee)
			gdBKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
		End If
		
		If modStructures.udtSetting.BCrotchHeight < 0 Then
			dpP0.X = BMidHip.X
			dpP0.Y = CbWaistPt.Y - (modStructures.udtSetting.HipDepth / 2)
			modFunctionCalls.AddLineBP(dpP0, BMidHip)
		End If
		
		'This object draws the back crotch
        modFunctionCalls.AddArcBP((BMidHip), (BMidCrotch), (BCrotchPt))
		
		' ** Calculate crotch length ** 8/28/2000
		gdBCrotchLength = modCalculations.LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		
		modPantLengths.DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
		
		'Draws the slacks hemline
		If modStructures.udtStyle.PantsHemline = 5 Then
			Select Case modStructures.udtStyle.PantLegStyle
				Case 2
					dpP0.X = BSideHip.X
					dpP0.Y = BSideWaist.Y - (modStructures.udtSetting.HipDepth + 1)
					dpP1.X = BCrotchPt.X
					dpP1.Y = BCrotchPt.Y
					modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
				Case 1, 4 ' Straight
					dpP0.X = BSideHip.X - BGrain - BHem / 2 - modStructures.udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					dpP1.X = BSideHip.X - BGrain + BHem / 2 + modStructures.udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
			End Select
		Else
			'This object draws the back hemline
			modPantLengths.DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
		End If
		
		dpP0.X = -(modGlobals.gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Pants Back"
		modText.DrawText(dpP0, 112)
		
		'Blue multicolor pen
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(112, modLayerConstants.colLBack, True)
		
		dpP0.X = modGlobals.gdSloperXOffset
		dpP0.Y = -(CfWaistPt.Y + 5)
		modMarkings.SeparatePieces(112, dpP0)
		
	End Sub

    '*********************************************************************************
    ' SUBROUTINE: JumpsuitPrincessSeamPantFrontForWaist
    '*********************************************************************************
    '
    ' Description: This routine uses the block data to draw the front
    '              and sideseam section for the princess seam slack
    '              jumpsuit.
    '
    '*********************************************************************************
    Friend Sub JumpsuitPrincessSeamPantFrontForWaist()

        Dim FUniformDart As Double = 0

        Try
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            modPantLengths.SlackFrontPantLength(Ss, Inseam)

            'Draws the waist, side seam, and knee line
            modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            modNecklineCalculations.GetExtensions(FExtension, BExtension)

            'Left waist modifications
            FSideWaist.X = FSideHip.X + 0.75
            ' The width is set only when a dart count is given, otherwise it stays 0. Example: side
            ' waist X -9.75, FWaist 7.75 and 2 darts give 1 per dart.
            If udtStyle.NumFTorsoDarts > 0 Then
                FUniformDart = (Math.Abs(FSideWaist.X) - FWaist) / udtStyle.NumFTorsoDarts
            End If
            ' The dart point, and with it the princess line, sits BustPoint from centre front on
            ' the negative X side.
            DartPt1.X = -udtMeas.BustPoint
            ' need to plot the dart looking at the the scaled block.  (04-23-03)
            DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
            WaistRightDart.X = DartPt1.X + FUniformDart / 2
            WaistRightDart.Y = CfWaistPt.Y
            WaistLeftDart.X = DartPt1.X - FUniformDart / 2
            WaistLeftDart.Y = CfWaistPt.Y

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)

            Select Case udtStyle.UClosure
                Case 1, 2, 7, 13
                    DrawCF(CfWaistPt, FMidHip)
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    AddLineBP(CfWaistPt, dpP0)
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(FMidHip, dpP1)
                Case 8
                    DrawCF(CfWaistPt, FMidHip)
                    dpP0.X = FExtension * 3
                    dpP0.Y = CfWaistPt.Y
                    AddLineBP(CfWaistPt, dpP0)
                    dpP0.X = FExtension * 3
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension * 3
                    dpP1.Y = FMidHip.Y
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = FExtension * 3
                    dpP1.Y = FMidHip.Y
                    AddLineBP(FMidHip, dpP1)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select

            AddLineBP(CfWaistPt, WaistRightDart)
            AddLineBP(WaistRightDart, DartPt1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            ' ** Calculate crotch length ** 8/28/2000
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y : AddLineBP(DartPt1, dpP1)

            'Draws the knee line
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(InseamAtKnee, dpP0)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, (dpP0))
            End If

            dpP0.X = DartPt1.X
            dpP0.Y = CfWaistPt.Y - (1 + udtSetting.LFDartLength)
            gsPieceName = "Pants Front"
            DrawText(dpP0, 108)

            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, modLayerConstants.colLSFront)

            'Left waist modifications
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FSideHip.X
            End If

            ' The side front waist runs from the left dart leg to the side waist, so the dart
            ' opening is split between the two pieces.
            AddLineBP(WaistLeftDart, FSideWaist)
            AddLineBP(WaistLeftDart, DartPt1)

            'Draws the side seam
            If udtStyle.WaistFit = 3 Then
                AddLineBP(FSideWaist, FSideHip)
            Else
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FSideHip)
            End If

            'Draws the front hip point
            FilledRectangleMarking((FSideHip))
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            'Draws the knee line
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP1.X = DartPt1.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline((dpP1), SsAtKnee)
                ' The knee width adds the side front segment to the centre front segment stored
                ' above.
                gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, (dpP1))
            End If

            DrawPrincessPantsFrontSSInseam(DartPt1, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            'Draws the slacks hemline
            Select Case udtStyle.PantLegStyle

                Case 1, 2, 5
                    DrawPrincessPantsFrontHemline(DartPt1, Ss, FSideHip, (Inseam), FCrotchExt, CfWaistPt, FCrotchPt)

            End Select

            'Blue multicolor pen
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Pants Side Front"
            DrawText(dpP0, 109)

            dpP0.X = 0
            dpP0.Y = -(CfWaistPt.Y + 5)
            SeparatePieces(108, dpP0)

            ' The side front piece moves 4 to the left and keeps the same Y as the centre front.
            dpP0.X = -4
            SeparatePieces(109, dpP0)
            gdSloperYOffset = -CfWaistPt.Y

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitPrincessSeamPantBackForWaist
	'*********************************************************************************
	'
	' Description: This routine uses the block data to draw the back
	'              and sideseam section for the princess seam slack
	'              jumpsuit.
	'
	'
	'*********************************************************************************
	Friend Sub JumpsuitPrincessSeamPantBackForWaist()
		
		modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
        modPantLengths.SlackBackPantLength(Ss, Inseam)
		
		'Darts calculations
        modDartCalculations.GetBackDartPoint(BUDartPoint, dpP0)
		InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
		InseamAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
		SsAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		BSideWaist.X = BSideHip.X - 0.75
		' Uses the same dart-width formula as JumpsuitPrincessSeamPantBack. Example: gdBodyWidth
		' 20, BSideHip.X -9, BWaist 8.25 and 2 darts give 1 each.
		If udtStyle.NumBTorsoDarts > 0 Then
			BWDart = ((gdBodyWidth - Math.Abs(BSideHip.X) - 0.75) - BWaist) / udtStyle.NumBTorsoDarts
		Else
			BWDart = 0
		End If
		
		'Left waist modifications
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BSideHip.X
        End If

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = CbWaistPt.Y

        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = CbWaistPt.Y

        DartPt1.X = BUDartPoint.X
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength


        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)

        ' The centre back waist runs only to the left dart leg. The side back waist is drawn from
        ' the right leg on layer 113.
        AddLineBP(CbWaistPt, WaistLeftDart)
        AddLineBP(WaistLeftDart, DartPt1)

        'Draws the back crotch
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y : AddLineBP(DartPt1, dpP1)


        'Draws the knee line
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP1.X = DartPt1.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline(InseamAtKnee, (dpP1))
            gdBKneeWidth = LINELENGTH(InseamAtKnee, (dpP1))
        End If
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Pants Back"

        DrawText(dpP0, 112)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, modLayerConstants.colLSBack)

        AddLineBP(BSideWaist, WaistRightDart)
        AddLineBP(WaistRightDart, DartPt1)

        'Left waist modifications
        If udtStyle.WaistFit = 3 Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            AddArcBP((BSideHip), dpP1, (BSideWaist))
        End If

        'This object draws the side seam hip point
        FilledRectangleMarking((BSideHip))
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP((BSideHip), dpP1)

        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y : AddLineBP(DartPt1, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP0.X = DartPt1.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawBackKneeline((dpP0), (SsAtKnee))
            gdBKneeWidth = gdBKneeWidth + LINELENGTH((dpP0), (SsAtKnee))
        End If

        DrawPrincessPantsBackSSInseam(DartPt1, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)


        'Draws the slacks hemline
        Select Case udtStyle.PantLegStyle
            Case 1, 2, 5
                DrawPrincessPantsBackHemline((DartPt1), Ss, (Inseam), BSideHip)
        End Select

        dpP0.X = DartPt1.X
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Pants Side Back"

        DrawText(dpP0, 113)

        'Blue multicolor pen
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

        'This routine separates the black ends and sets their label.
        Select Case udtStyle.BDarts
            ' For BDarts 5 to 8 the pieces are separated relative to the back offsets. Otherwise
            ' fixed X positions of -15 and -10 are used.
            Case 5 To 8
                dpP0.X = gdBackXOffset - 5
                dpP0.Y = -(CbWaistPt.Y + 5)
                SeparatePieces(112, dpP0)

                dpP0.X = gdSideBackXOffset - 7
                SeparatePieces(113, dpP0)
            Case Else
                dpP0.X = -15
                dpP0.Y = -(CbWaistPt.Y + 5)
                SeparatePieces(112, dpP0)

                dpP0.X = -10
                SeparatePieces(113, dpP0)
        End Select


    End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitCulottesFrontForWaist
	'*********************************************************************************
	'
	' Description: This routine uses the block data to draw the front
	'              culottes pants for the culotte jumpsuit. It also
	'              adds the darts to the blocks.
	'
	'
	'*********************************************************************************
	Friend Sub JumpsuitCulottesFrontForWaist()
		
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
			
			' This variant takes no mid hip or mid crotch points. FMidHip here is whatever value
			' the module field already held.
			modCalcPantDarts.GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			'Darts calculations
			modCalcPantDarts.CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
			
			modNecklineCalculations.GetExtensions(FExtension, BExtension)
			
			modSheathWaistDarts.JumpsuitFrontWaistDarts(CfWaistPt)
			
			'The object draws the waist, side seam, and knee line
			modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			' Initialize parameters to determine culotte flare
			dpP0.X = 0
			dpP0.Y = CfWaistPt.Y
			
			dpP1.X = 0
			dpP1.Y = 0
			
			' This variant flares with HemFlare. JumpsuitCulottesFront uses PantFlare.
			dDartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
			
			' Culotte points
			CenterHem.X = FCrotchPt.X
			CenterHem.Y = 0
			
			FHip = FHip + 0.5 ' add flare into hip
			
			Select Case udtStyle.UClosure
				Case 1, 2, 7, 13
					modMarkings.DrawCF(CfWaistPt, FMidHip)
					dpP0.X = FExtension
					dpP0.Y = CfWaistPt.Y
					modFunctionCalls.AddLineBP(CfWaistPt, dpP0)
					dpP0.X = FExtension
					dpP0.Y = CfWaistPt.Y
					dpP1.X = FExtension
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(dpP0, dpP1)
					dpP1.X = FExtension
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(FMidHip, dpP1)
				Case 8
					modMarkings.DrawCF(CfWaistPt, FMidHip)
					dpP0.X = FExtension * 3
					dpP0.Y = CfWaistPt.Y
					modFunctionCalls.AddLineBP(CfWaistPt, dpP0)
					dpP0.X = FExtension * 3
					dpP0.Y = CfWaistPt.Y
					dpP1.X = FExtension * 3
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(dpP0, dpP1)
					dpP1.X = FExtension * 3
					dpP1.Y = FMidHip.Y
					modFunctionCalls.AddLineBP(FMidHip, dpP1)
				Case Else
					modFunctionCalls.AddLineBP(CfWaistPt, FMidHip)
			End Select
			
			' The centre front waist is levelled with the side waist only after the centre front
			' closure lines are drawn. The waist line, grainline, label and sloper offset use the
			' levelled Y.
			CfWaistPt.Y = FSideWaist.Y
			
			modFunctionCalls.AddLineBP(CfWaistPt, FSideWaist)
			dpP0.X = FSideWaist.X
			dpP0.Y = 0
			
			LegLength = LINELENGTH(FSideWaist, dpP0)
			' FSideHem is left where the rotation puts it. The hem is drawn as a curve instead of
			' being levelled.
			LinePt(FSideWaist, (dpP0), LegLength, -dDartAngle, FSideHem)
			
			modFunctionCalls.AddLineBP(FSideHem, FSideWaist)
			
			Locate(FSideWaist, FSideHem, udtSetting.HipDepth, dpP0)
			
            modMarkings.FilledRectangleMarking((dpP0))
			
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - 2
			
			dpP1.X = FSideHip.X / 2
			dpP1.Y = CenterHem.Y + 2
            modMarkings.DrawGrainline((dpP0), (dpP1))
			
			'Draws the front crotch
            modFunctionCalls.AddLineBP(CenterHem, FCrotchPt)
            LegLength = LINELENGTH(CfWaistPt, FMidHip)
			dpP1.X = FMidHip.X
			dpP1.Y = FMidHip.Y - 0.25
			modFunctionCalls.AddArcBP(FMidHip, dpP1, FCrotchPt)

            gdFCrotchLength = LENGTHOFARC(FMidHip, dpP1, FCrotchPt) + LegLength

            ' The hem curve passes 1 inside CenterHem at Y 0.
            dpP1.X = CenterHem.X - 1
            dpP1.Y = 0
			modMarkings.DrawHemlineCurve(FSideHem, dpP1, CenterHem)
			
			' The flared hem allowance is drawn only when seam allowances are on, just before
			' AddSeams.
			If udtSetting.SeamAll > 0 Then
				modDrawHemAllowances.DrawFlaredFrontHemline(FSideHip, FSideHem, CenterHem)
				AddSeams(108, colLFront, True)
			End If
			
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			gsPieceName = "Pants Front"
			DrawText(dpP0, 108)
			
			dpP0.X = 0
			dpP0.Y = -(CfWaistPt.Y + 5)
			SeparatePieces(108, dpP0)
			
			gdSloperYOffset = CfWaistPt.Y
			
		Catch ex As System.Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
		
	End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitCulottesBackForWaist
	'*********************************************************************************
	'
	' Description: This routine uses the block data to draw the back
	'              culottes pants for the culottes jumpsuit . It also
	'              adds the darts to the blocks.
	'
	'
	'*********************************************************************************
	Friend Sub JumpsuitCulottesBackForWaist()
		
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
		
		modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		modNecklineCalculations.GetExtensions(FExtension, BExtension)
		
		modSheathWaistDarts.JumpsuitBackWaistDarts(CbWaistPt)
		
		InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
		InseamAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
		SsAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		' Initialize parameters to determine culotte flare
		dpP0.X = 0
		dpP0.Y = CbWaistPt.Y
		
		dpP1.X = 0
		dpP1.Y = 0
		
		' The back takes its flare from the same HemFlare, measured down from the centre back
		' waist.
		dDartAngle = modCalculations.INCHtoRAD(dpP0, dpP1, modStructures.udtSetting.HemFlare)
		
		Select Case modStructures.udtStyle.BClosure
			Case 3
				modMarkings.DrawCB(CbWaistPt, BMidHip)
				dpP0.X = CbWaistPt.X - BExtension
				dpP0.Y = CfWaistPt.Y
				modFunctionCalls.AddLineBP(CbWaistPt, dpP0)
				dpP0.X = CbWaistPt.X - BExtension
				dpP0.Y = CbWaistPt.Y
				dpP1.X = CbWaistPt.X - BExtension
				dpP1.Y = BMidHip.Y
				modFunctionCalls.AddLineBP(dpP0, dpP1)
				dpP1.X = CbWaistPt.X - BExtension
				dpP1.Y = BMidHip.Y
				modFunctionCalls.AddLineBP(BMidHip, dpP1)
			Case Else
				modFunctionCalls.AddLineBP(CbWaistPt, BMidHip)
		End Select
		LegLength = LINELENGTH(BMidHip, CbWaistPt)
		modFunctionCalls.AddLineBP(CbWaistPt, BSideWaist)
		
		dpP0.X = BSideWaist.X
		dpP0.Y = 0
		
		LegLength = LINELENGTH(BSideWaist, dpP0)
		' +dDartAngle mirrors the front's -dDartAngle.
		LinePt(BSideWaist, dpP0, LegLength, dDartAngle, BSideHem)
		
		modFunctionCalls.AddLineBP(BSideWaist, BSideHem)
		
		Locate(BSideWaist, BSideHem, modStructures.udtSetting.HipDepth, dpP0)
		modMarkings.RectangleMarking(dpP0)
		
		' The back centre hem lies BCrotchExt beyond centre back at Y 0.
		CenterHem.X = -(modGlobals.gdBodyWidth + BCrotchExt)
		CenterHem.Y = 0
		dpP1.X = -(modGlobals.gdBodyWidth - 0.25)
		dpP1.Y = 0
		modMarkings.DrawHemlineCurve(CenterHem, dpP1, BSideHem)
		
		dpP0.X = -(modGlobals.gdBodyWidth + BCrotchExt)
		dpP0.Y = 0 'Changed from 1.5 to 0
		dpP1.X = -(modGlobals.gdBodyWidth + BCrotchExt)
		dpP1.Y = BCrotchPt.Y
		' A straight crotch line runs from that hem corner up to the crotch point.
		modFunctionCalls.AddLineBP(dpP0, BCrotchPt)
		
		' Train supers notch for center back
        dpP1.X = BMidHip.X
        dpP1.Y = BMidHip.Y - 0.25
		modFunctionCalls.AddArcBP(BCrotchPt, dpP1, BMidHip)
		gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LINELENGTH(BMidHip, CbWaistPt)
		
		dpP0.X = -(modGlobals.gdBodyWidth - 2)
		dpP0.Y = 2
		dpP1.X = -(modGlobals.gdBodyWidth - 2)
		dpP1.Y = CbWaistPt.Y - 2
		modMarkings.DrawGrainline(dpP0, dpP1)
		
		dpP0.X = -(modGlobals.gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Pants Back"
		modText.DrawText(dpP0, 112)
		
		If udtSetting.SeamAll > 0 Then
			modDrawHemAllowances.DrawFlaredBackHemline(BSideHip, BSideHem, CenterHem)
			modMarkings.AddSeams(112, colLBack, True)
		End If
		
		dpP0.X = modGlobals.gdBackXOffset
		dpP0.Y = -(CbWaistPt.Y + 5)
		modMarkings.SeparatePieces(112, dpP0)
		
	End Sub

    ''' <summary>
    ''' Gathered front leg on layer 108. The side and centre edges are rotated about two knee pivots
    ''' so the upper leg widens. This sets gdFSideseamLength, which JumpsuitGatheredPantBack reads,
    ''' so this routine must run first.
    ''' </summary>
    Friend Sub JumpsuitGatheredPantFront()

        Dim LineWaistInt As modStructures.Point2d

        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            modPantLengths.SlackFrontPantLength(Ss, Inseam)

            GetFrontKneeline(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            Dim SsHipWaist As Double, WaistDist As Double
            Dim SsWaistToKnee As Double

            ' SsWaistToKnee holds the height where the Ss meets the knee
            SsWaistToKnee = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            ' Side Waist and Hip Points
            FSideWaist.X = FSideHip.X
            ' Side waist goes onto the hip's vertical at the height gdSideseam. The rotations
            ' below then start from a straight side line at the raised seam height.
            FSideWaist.Y = gdSideseam

            LineWaistInt.X = 0 : LineWaistInt.Y = udtSetting.RaiseWaist + gdSideseam

            ' This changes the shared global in place, so every later reader of gdpFSideWaist sees
            ' the raised Y. WaistDist on the next line depends on this raise happening first.
            gdpFSideWaist.Y = gdpFSideWaist.Y + gdSideseam

            ' WaistDist is the gap between the raised global side waist and the local one. It is
            ' added back onto the rotated side seam further down.
            WaistDist = LINELENGTH(gdpFSideWaist, FSideWaist)

            ' Locate waist line intersection
            dpP0.X = 0 : dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth / 2

            ' Worked example: CfWaistPt.Y 40, HipDepth 8, RaiseWaist + gdSideseam 43. The half-hip
            ' point is at 36, so the distance is 7. Less 4, that gives SsHipWaist = 3, the raise
            ' above the centre front waist.
            SsHipWaist = LINELENGTH(dpP0, LineWaistInt)
            SsHipWaist = SsHipWaist - udtSetting.HipDepth / 2

            ' Locate center of back knee from from the Ss line
            SsPivotPt.X = (FSideHip.X + FGrain + FHem / 2) + udtSetting.KneeCir
            SsPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            INPivotPt.X = (FSideHip.X + FGrain - FHem / 2) - udtSetting.KneeCir
            INPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            ' Draw side waist line
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y

            dpP1.X = 0
            dpP1.Y = FCrotchPt.Y

            P0.X = FCrotchExt - 0.25
            P0.Y = FCrotchPt.Y

            ' CrotchInt is the corner where centre front (X = 0) meets the horizontal through the
            ' crotch point. Parenthesised arguments are passed as copies, so FindInt cannot change
            ' dpP0, dpP1 or FCrotchPt.
            FindInt((dpP0), (dpP1), (FCrotchPt), P0, CrotchInt)

            LocateMid((dpP1), CrotchInt, FMidHip)
            LocateMid((FCrotchPt), CrotchInt, MidCrotch)

            ' Lifts FMidHip by a third of the hip depth. For example, HipDepth 9 raises it 3.
            FMidHip.Y = FMidHip.Y + udtSetting.HipDepth / 3

            ' Calculate front pants darts angle or calculate waist to pivot point
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2

            ' The fixed 4 is turned into an angle using the grainline from hem + 2 up to hip
            ' level. That one angle then rotates the side waist, centre waist, mid hip and crotch
            ' points.
            dDartAngle = INCHtoRAD(dpP1, dpP0, 4)

            LegLength = LINELENGTH(SsPivotPt, FSideWaist)
            ' (FSideWaist) in parentheses passes a copy, so LinePt reads the unrotated point while
            ' it writes the rotated one back into FSideWaist.
            LinePt(SsPivotPt, (FSideWaist), LegLength, dDartAngle, FSideWaist)

            dpP1.X = (FSideHip.X + FGrain - FHem / 2) - udtSetting.KneeCir
            dpP1.Y = SsWaistToKnee

            ' The negative distance places the side waist WaistDist beyond its rotated position,
            ' on the far side from the knee point. This restores the height removed by the raise.
            Locate((FSideWaist), dpP1, -WaistDist, FSideWaist)

            AddLineBP(FSideWaist, dpP1)

            ' JumpsuitGatheredPantBack reads this so its side seam comes out the same length.
            gdFSideseamLength = LINELENGTH(FSideWaist, dpP1)

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y

            LegLength = LINELENGTH(INPivotPt, dpP0)
            ' The centre waist turns by the opposite sign, about the inseam pivot rather than the
            ' side pivot.
            LinePt(INPivotPt, (dpP0), LegLength, -dDartAngle, P0)

            ' Draw waist line
            Locate(P0, (FMidHip), -SsHipWaist, P0)

            ' The control point sits 0.25 toward the side and 0.05 up. This gives the waist arc
            ' from P0 to the side waist only a shallow bow.
            dpP0.X = P0.X - 0.25
            dpP0.Y = P0.Y + 0.05

            AddArcBP(P0, dpP0, FSideWaist)

            ' Draw waistline to center crotch point
            LegLength = LINELENGTH(INPivotPt, FMidHip)
            ' FMidHip gets the same pivot and angle as the centre waist, so the straight centre
            ' seam drawn next stays on the rotated line.
            LinePt(INPivotPt, FMidHip, LegLength, -dDartAngle, FMidHip)
            AddLineBP(P0, FMidHip)

            dpP0.X = FCrotchExt
            dpP0.Y = FCrotchPt.Y

            LegLength = LINELENGTH(INPivotPt, dpP0)
            ' The crotch extension point is rotated in the same way. P1 sits 0.25 in and 0.1 up
            ' from it to shape the crotch curve.
            LinePt(INPivotPt, dpP0, LegLength, -dDartAngle, P0)

            P1.X = P0.X - 0.25
            P1.Y = P0.Y + 0.1

            AddArcBP(FMidHip, P1, P0)

            ' The next two arc points are used for knee line and Ss points
            dpP1.X = (FSideHip.X + FGrain + FHem / 2) + udtSetting.KneeCir
            ' The arc ends at the knee-height point with the same X as SsPivotPt. Its middle point
            ' lies 0.25 above on the same vertical.
            dpP1.Y = SsWaistToKnee + 0.25

            dpP2.X = (FSideHip.X + FGrain + FHem / 2) + udtSetting.KneeCir
            dpP2.Y = SsWaistToKnee

            AddArcBP(P0, dpP1, dpP2)

            ' Draws the knee line
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchdepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline((dpP0), (dpP1))

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            'Draws the slacks hemline
            If udtStyle.PantsHemline = 5 Then
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff((dpP0), Ss, (dpP1), Inseam)
                    Case 1, 4 ' Straight
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
                End Select
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            ' For a seated figure, a crotch tuck and a hip dart are added after the outline is
            ' complete. They use the rotated FSideWaist and FMidHip.
            If udtMeas.SeatedFigure Then DrawPantsCrotchTuck(FMidHip, FSideHip)
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            ' Blue multicolor pen
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Pants Front"

            DrawText(dpP0, 108)

            dpP0.X = 0
            dpP0.Y = -CfWaistPt.Y - 5
            SeparatePieces(108, dpP0)

            gdSloperYOffset = CfWaistPt.Y

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

	'*********************************************************************************
	' SUBROUTINE: JumpsuitGatheredPantBack
	'*********************************************************************************
	'
	' Description: This routine creates the jumpsuit cuffed slacks block and saves it.
	'
	'
	'*********************************************************************************
    Friend Sub JumpsuitGatheredPantBack()

        ' Back counterpart of JumpsuitGatheredPantFront, on layer 112. It has no exception
        ' handler, so any error reaches the caller.
        Dim BInseamHipWaist As Double
        Dim BSsHipWaist As Double, dLine As modStructures.Point2d
        Dim KneeShape As Double

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackBackPantLength(Ss, Inseam)

        BSideWaist.X = BSideHip.X
        BSideWaist.Y = gdSideseam

        ' KneeShape holds the height where the Ss meets the knee
        KneeShape = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        dLine.X = -gdBodyWidth
        dLine.Y = udtSetting.RaiseWaist + gdSideseam

        ' Draw back knee line
        InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - udtSetting.KneeCir
        InseamAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth

        SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + udtSetting.KneeCir
        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth

        ' Find back crotch center intersection
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y

        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y

        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25

        ' CrotchInt is the corner where the centre back vertical (X = -gdBodyWidth) meets the
        ' crotch-level horizontal.
        FindInt((BCrotchPt), (dpP1), (dpP2), P0, CrotchInt)

        ' MidCrotch is halfway along the crotch-level side of that corner, and BMidHip is halfway
        ' along the centre-back side.
        LocateMid((BCrotchPt), CrotchInt, MidCrotch)
        LocateMid((dpP2), CrotchInt, BMidHip)

        ' Pushes MidCrotch a third of the corner-to-crotch gap toward the crotch point. For
        ' example, BCrotchPt.X -24 and CrotchInt.X -20 move it about 1.33 in the negative X
        ' direction.
        MidCrotch.X = MidCrotch.X + (BCrotchPt.X - CrotchInt.X) / 3

        ' This raises the shared global in place, just as the front routine does for
        ' gdpFSideWaist.
        gdpBSideWaist.Y = gdpBSideWaist.Y + gdSideseam
        BInseamHipWaist = LINELENGTH(gdpBSideWaist, BSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth / 2

        BSsHipWaist = LINELENGTH(dpP0, dLine)
        BSsHipWaist = BSsHipWaist - udtSetting.HipDepth / 2

        ' Locate center of back knee from from the Ss line
        INPivotPt.X = (BSideHip.X - BGrain - BHem / 2) + udtSetting.KneeCir
        INPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth
        SsPivotPt.X = (BSideHip.X - BGrain + BHem / 2) - udtSetting.KneeCir
        SsPivotPt.Y = FSideWaist.Y - udtSetting.KneeDepth


        ' Calculate back pants darts angle or calculate waist to pivot point
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = FSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2

        dDartAngle = INCHtoRAD(dpP1, dpP0, 4)

        ' Locate the side waist location by rotating the side waist point around the back knee point
        LegLength = LINELENGTH(SsPivotPt, BSideWaist)
        ' The side waist turns by -dDartAngle, the opposite sign to the front's side rotation,
        ' because the back is laid out mirrored along X.
        LinePt(SsPivotPt, (BSideWaist), LegLength, -dDartAngle, BSideWaist)
        dpP1.X = (BSideHip.X - BGrain + BHem / 2) + udtSetting.KneeCir
        dpP1.Y = KneeShape


        ' Locate the side hip location by moving back along the Ss line
        Locate((BSideWaist), (dpP1), -BInseamHipWaist, BSideWaist)

        ' Locate the side hem location by moving the back side hip length along the Ss line
        Locate((dpP1), (BSideWaist), gdFSideseamLength, BSideWaist)

        AddLineBP((BSideWaist), (dpP1))

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y

        ' Rotate side waist point to the inseam angle
        LegLength = LINELENGTH(INPivotPt, dpP0)
        ' The centre waist turns by +dDartAngle about the inseam pivot, mirroring the front's
        ' -dDartAngle.
        LinePt(INPivotPt, (dpP0), LegLength, dDartAngle, P0)

        ' Find center waistline intercept and locate new waist point along hems radius
        Locate((P0), (BMidHip), -BSsHipWaist, P0)
        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y + 0.05

        AddArcBP(P0, dpP0, BSideWaist)

        ' Draw back waist line
        LegLength = LINELENGTH(INPivotPt, BMidHip)
        ' BMidHip is rotated with the same pivot and angle, so the straight centre back seam from
        ' P0 keeps the tilt.
        LinePt(INPivotPt, (BMidHip), LegLength, dDartAngle, BMidHip)
        AddLineBP((P0), (BMidHip))

        ' Draw back crotch line
        LegLength = LINELENGTH(INPivotPt, MidCrotch)
        LinePt(INPivotPt, MidCrotch, LegLength, dDartAngle, MidCrotch)

        ' *** Change the pivot point to create a backwards curve to the back crotch line ***
        P1.X = MidCrotch.X + 0.25
        P1.Y = MidCrotch.Y

        ' Draws the back crotch
        AddArcBP(MidCrotch, P1, BMidHip)

        LegLength = LINELENGTH(INPivotPt, BCrotchPt)
        ' BCrotchPt is rotated as well, so the straight segment to MidCrotch follows the tilted
        ' crotch.
        LinePt(INPivotPt, BCrotchPt, LegLength, dDartAngle, BCrotchPt)
        AddLineBP(BCrotchPt, MidCrotch)

        dpP1.X = (BSideHip.X - BGrain - BHem / 2) - udtSetting.KneeCir
        ' The inseam arc runs from the rotated crotch point down to the unrotated knee point. Its
        ' middle point sits 0.2 above the knee on the same vertical.
        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + 0.2

        dpP2.X = (BSideHip.X - BGrain - BHem / 2) - udtSetting.KneeCir
        dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth

        AddArcBP(BCrotchPt, dpP1, dpP2)

        dpP0.X = (BSideHip.X - BGrain + BHem / 2) + udtSetting.KneeCir
        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth

        ' Draws the back sideseam
        AddLineBP(dpP0, Ss)

        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline((dpP0), (dpP1))

        ' Draws the knee line
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        ' Parenthesised arguments pass copies, so the button closure cannot move CbWaistPt,
        ' BSideWaist or BSideHip before they are used below.
        If udtStyle.LClosure = 21 Then BackSideButtonClosure((CbWaistPt), (BSideWaist), (BSideHip))
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' Draws the slacks hemline
        If udtStyle.PantsHemline = 5 Then
            Select Case udtStyle.PantLegStyle
                Case 2   '    Bellbottoms
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff((dpP0), Ss, (dpP1), Inseam)
                Case 1, 4 ' Straight
                    dpP0.X = (BSideHip.X - BGrain - BHem / 2) - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = (BSideHip.X - BGrain + BHem / 2) + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
            End Select
        Else
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Back"

        DrawText(dpP0, 112)

        dpP0.X = gdBackXOffset - 5
        dpP0.Y = -CfWaistPt.Y - 5
        SeparatePieces(112, dpP0)


    End Sub

	'*********************************************************************************
	' SUBROUTINE: EmpireJumpsuitSlacksFront
	'*********************************************************************************
	'
	' Description: This routine creates the empire jumpsuit slacks block and saves it.
	'
	'
	'*********************************************************************************
	Friend Sub EmpireJumpsuitSlacksFront()
		
		Dim dpPivot1 As modStructures.Point2d
		Dim dpPivot2 As modStructures.Point2d
		Dim FrontExtension As Double
		
		Try
			'Set the layer and actual color
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
			
			modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			modPantLengths.SlackFrontPantLength(Ss, Inseam)
			
			'Draws the waist, side seam, and knee line
			modSlackStyles.GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			modNecklineCalculations.GetExtensions(FrontExtension, BExtension)
			
			dpPivot1.X = 0
			' The empire seam line sits at the global side waist height raised by gdSideseam, from
			' centre front to the side.
			dpPivot1.Y = gdpFSideWaist.Y + modGlobals.gdSideseam
			
			dpPivot2.X = gdpFSideWaist.X
			dpPivot2.Y = gdpFSideWaist.Y + modGlobals.gdSideseam
			
			' Front empire darts are added for any positive count. The back is given them only
			' when the count is exactly 1.
			If modStructures.udtStyle.NumFTorsoDarts > 0 Then
				modEmpireWaistDarts.JumpsuitEmpirePantFrontWaistDarts()
			End If
			
			modFunctionCalls.AddLineBP(dpPivot2, FSideWaist)
			modFunctionCalls.AddLineBP(dpPivot1, dpPivot2)
			
			dpP0.X = 0
			dpP0.Y = CfWaistPt.Y - (modStructures.udtSetting.HipDepth / 2)
			
			' Crotch Seam for Empire Slacks
			Select Case modStructures.udtStyle.UClosure
				' The closure extension runs from the empire seam down to mid hip, FrontExtension
				' wide, beyond centre front.
				Case 1, 2, 7, 13, 14
					modMarkings.DrawCF(FMidHip, dpPivot1)
					dpP0.X = FrontExtension
					dpP0.Y = dpPivot1.Y
					dpP1.X = FrontExtension
					dpP1.Y = FMidHip.Y
					' *** Uses the Velcro extension for crotch extension ***
					modFunctionCalls.AddLineBP(dpP0, dpP1)
					dpP0.X = FrontExtension
					dpP0.Y = dpPivot1.Y
					dpP1.X = 0
					dpP1.Y = dpPivot1.Y

					modFunctionCalls.AddLineBP(dpP0, dpP1)
					
					dpP0.X = FrontExtension
					dpP0.Y = FMidHip.Y
					dpP1.X = 0
					dpP1.Y = FMidHip.Y

					modFunctionCalls.AddLineBP(dpP0, dpP1)
					
				Case 8
					modMarkings.DrawCF(FMidHip, dpPivot1)
					dpP0.X = FrontExtension * 3
					dpP0.Y = dpPivot1.Y
					dpP1.X = dpP0.X
					dpP1.Y = FMidHip.Y
					' *** Uses the Velcro extension for crotch extension ***
					modFunctionCalls.AddLineBP(dpP0, dpP1)
					
					dpP0.X = FrontExtension * 3
					dpP0.Y = dpPivot1.Y
					dpP1.X = 0
					dpP1.Y = dpPivot1.Y

					modFunctionCalls.AddLineBP(dpP0, dpP1)
					
					dpP0.X = FrontExtension * 3
					dpP0.Y = FMidHip.Y
					dpP1.X = 0
					dpP1.Y = FMidHip.Y

					modFunctionCalls.AddLineBP(dpP0, dpP1)
					
				Case Else
					modFunctionCalls.AddLineBP(FMidHip, dpPivot1)
			End Select
			
			' This adds the straight waist-to-mid-hip length on centre front to the crotch arc.
			LegLength = modCalculations.LINELENGTH(CfWaistPt, FMidHip)
			
			'Draws the front crotch
			modFunctionCalls.AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			
			' ** Calculate crotch length ** 8/28/2000
			gdFCrotchLength = modCalculations.LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt) + LegLength
			
			'Draws the hip arc
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			modFunctionCalls.AddArcBP(FSideWaist, dpP1, FSideHip)
			
            modMarkings.FilledRectangleMarking((FSideHip))
			
			'Draws the front hip point
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
			modFunctionCalls.AddLineBP(FSideHip, dpP1)
			
			'Draws the knee line
			If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
				modMarkings.DrawKneeline(InseamAtKnee, SsAtKnee)
				gdFKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
			End If
			
			dpP0.X = FSideHip.X + FGrain
			dpP0.Y = FSideHip.Y
			
			dpP1.X = FSideHip.X + FGrain
			dpP1.Y = Ss.Y + 2
            modMarkings.DrawGrainline((dpP0), (dpP1))
			
			modPantLengths.DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
			
			'Draws the slacks hemline
			If modStructures.udtStyle.PantsHemline = 5 Then
				Select Case modStructures.udtStyle.PantLegStyle
					Case 2
						dpP0.X = FSideHip.X
						dpP0.Y = FSideHip.Y - (1 + modStructures.udtSetting.HipShape)
						dpP1.X = FCrotchExt - 0.75
						dpP1.Y = FCrotchPt.Y - FCrotchExt
						modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
					Case 1, 4 ' Straight
						dpP0.X = FSideHip.X + FGrain + FHem / 2 + modStructures.udtSetting.KneeCir
						dpP0.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						dpP1.X = FSideHip.X + FGrain - FHem / 2 + modStructures.udtSetting.KneeCir
						dpP1.Y = FSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
						modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
				End Select
			Else
				modPantLengths.DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
			End If
			
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - (modStructures.udtSetting.LFDartLength + 1)
			gsPieceName = "Pants Front"
			modText.DrawText(dpP0, 108)
			
			'Blue multicolor pen
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(108, modLayerConstants.colLFront, True)
			
			dpP0.X = 0
			dpP0.Y = -CfWaistPt.Y - 5
			modMarkings.SeparatePieces(108, dpP0)
			
			gdSloperYOffset = CfWaistPt.Y - 5
			
		Catch ex As System.Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
		
	End Sub

	'*********************************************************************************
	' SUBROUTINE: EmpireJumpsuitSlacksBack
	'*********************************************************************************
	'
	' Description: This routine creates the empire jumpsuit slacks block and saves it.
	'
	'
	'*********************************************************************************
	Friend Sub EmpireJumpsuitSlacksBack()
		
		Dim dpPivot1 As modStructures.Point2d
		Dim dpPivot2 As modStructures.Point2d
		Dim BackExtension As Double

		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
		
		modCalcPantDarts.GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		modPantLengths.SlackBackPantLength(Ss, Inseam)
		
		modNecklineCalculations.GetExtensions(FExtension, BackExtension)
		BSideWaist.X = BSideHip.X - 0.75
		
		' The back empire seam runs from centre back (X = -gdBodyWidth) to the global side waist
		' X, raised by gdSideseam.
		dpPivot1.X = -modGlobals.gdBodyWidth
		dpPivot1.Y = gdpBSideWaist.Y + modGlobals.gdSideseam
		
		dpPivot2.X = gdpBSideWaist.X
		dpPivot2.Y = gdpBSideWaist.Y + modGlobals.gdSideseam
		
		InseamAtKnee.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
		InseamAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		SsAtKnee.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
		SsAtKnee.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth
		
		' Back empire darts are added only when NumBTorsoDarts is exactly 1.
		If modStructures.udtStyle.NumBTorsoDarts = 1 Then
			modEmpireWaistDarts.JumpsuitEmpirePantBackWaistDarts()
		End If
		
		modFunctionCalls.AddLineBP(BSideWaist, dpPivot2)
		modFunctionCalls.AddLineBP(dpPivot1, dpPivot2)
		
		dpP0.X = -modGlobals.gdBodyWidth
		dpP0.Y = BMidHip.Y
		Select Case modStructures.udtStyle.BClosure
            Case 3
				modMarkings.DrawCB(dpP0, dpPivot1)
				dpP0.X = -modGlobals.gdBodyWidth
				dpP0.Y = BMidHip.Y
				dpP1.X = (-modGlobals.gdBodyWidth) - BackExtension
				dpP1.Y = BMidHip.Y
				modFunctionCalls.AddLineBP(dpP0, dpP1)
				dpP0.X = (-modGlobals.gdBodyWidth) - BackExtension
				dpP0.Y = dpPivot1.Y
				dpP1.X = (-modGlobals.gdBodyWidth) - BackExtension
				dpP1.Y = BMidHip.Y
				modFunctionCalls.AddLineBP(dpP0, dpP1)
				dpP0.X = -modGlobals.gdBodyWidth
				dpP0.Y = dpPivot1.Y
				dpP1.X = (-modGlobals.gdBodyWidth) - BackExtension
				dpP1.Y = dpPivot1.Y
				modFunctionCalls.AddLineBP(dpP0, dpP1)
				dpP0.Y = BMidHip.Y
			Case Else
				modFunctionCalls.AddLineBP(dpP0, dpPivot1)
		End Select
		' The centre back segment length is added to the crotch arc below.
		LegLength = modCalculations.LINELENGTH(dpP0, dpPivot1)
		
		'Draws the back crotch
		modFunctionCalls.AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		
		' ** Calculate crotch length ** 8/28/2000
		gdBCrotchLength = modCalculations.LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt) + LegLength
		
		'Draws the hip arc
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y + 0.25
		modFunctionCalls.AddArcBP(BSideHip, dpP1, BSideWaist)
		modMarkings.FilledRectangleMarking(BSideHip)
		
		'Draws the back hip point
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + modStructures.udtSetting.HipShape)
		modFunctionCalls.AddLineBP(BSideHip, dpP1)
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y
		
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y + 2
        modMarkings.DrawGrainline((dpP0), (dpP1))
		
        ' Draws the back knee line
		If modStructures.udtSetting.PantsFinLength > modStructures.udtSetting.KneeDepth - gdCrotchDepth Then
			modMarkings.DrawBackKneeline(InseamAtKnee, SsAtKnee)
			gdBKneeWidth = modCalculations.LINELENGTH(InseamAtKnee, SsAtKnee)
		End If
		
		modPantLengths.DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
		
		If modStructures.udtStyle.PantsHemline = 5 Then
			Select Case modStructures.udtStyle.PantLegStyle
				Case 2
					dpP0.X = BSideHip.X
					dpP0.Y = BSideWaist.Y - (modStructures.udtSetting.HipDepth + 1)
					dpP1.X = BCrotchPt.X
					dpP1.Y = BCrotchPt.Y
					modPantLengths.RolledCuff((dpP0), Ss, (dpP1), Inseam)
				Case 1, 4 ' Straight
					dpP0.X = (BSideHip.X - BGrain - BHem / 2) - modStructures.udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					dpP1.X = (BSideHip.X - BGrain + BHem / 2) + modStructures.udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - modStructures.udtSetting.KneeDepth + modStructures.udtSetting.SsDrop
					modPantLengths.StraightLegRolledCuff((dpP0), Ss, (dpP1), Inseam)
			End Select
		Else
			modPantLengths.DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
		End If
		
		dpP0.X = -(modGlobals.gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4
		
		gsPieceName = "Pants Back"
		modText.DrawText(dpP0, 112)
		
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(112, modLayerConstants.colLBack, True)
		
		dpP0.X = modGlobals.gdBackXOffset
		dpP0.Y = -CfWaistPt.Y - 5
		modMarkings.SeparatePieces(112, dpP0)
		
	End Sub

End Module
