' Drafts a raglan-sleeve dress bodice, front on layer 100 and back on layer 104, in two styles:
' one with side bust darts and one with empire-line darts. Each front routine finishes by calling
' its matching back routine. The back reads module fields and globals the front left behind,
' including BustAdj and gdFSideseamLength, so calling a back routine alone uses stale values.
' Centre front lies at x = 0 and centre back at x = -gdBodyWidth, so all widths are measured
' leftward as negative X. Both pieces build the raglan armhole as two three-point arcs joined at a
' notch and store each arc's length in globals.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module modDressRaglan

	Dim BUDartPoint As modStructures.Point2d
	Dim BArmDepth As modStructures.Point2d
	Dim BSideHem As modStructures.Point2d
	Dim FArmDepth As modStructures.Point2d
	Dim BLDartPoint As modStructures.Point2d
	Dim SideTopLength As Double
	Dim SideBottomLength As Double
	Dim BustAdj As Double
	Dim ArmscyeTop As modStructures.Point2d
	Dim ArmscyeBottom As modStructures.Point2d
	Dim NeckPt As modStructures.Point2d
	Dim ShoulderPt As modStructures.Point2d
	Dim LArmMid As modStructures.Point2d
	Dim UarmMid As modStructures.Point2d
	Dim BSideWaist As modStructures.Point2d
	Dim SideDartCenter As modStructures.Point2d
	Dim SideDartPt As modStructures.Point2d
	Dim SideTop As modStructures.Point2d
	Dim SideBottom As modStructures.Point2d
	Dim WaistLeftDart As modStructures.Point2d
	Dim WaistRightDart As modStructures.Point2d
	Dim BHip As Double
	Dim BChest As Double
	Dim HemAllowance As Double
	Dim FrontFinLength As Double
	Dim BackFinLength As Double
	Dim SideFrontFinLength As Double
	Dim SideBackFinLength As Double
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d
	Dim FChest As Double
	Dim Depth As Double
	Dim FHip As Double
	Dim FWaist As Double
	Dim BWaist As Double
	Dim FSideWaist As modStructures.Point2d
	Dim FLDartPoint As modStructures.Point2d
	Dim P0 As modStructures.Point2d
	Dim FUDartPoint As modStructures.Point2d

    ''' <summary>
    ''' Builds the darted front, draws it, then draws the back. Any exception from this routine or
    ''' from DressRaglanBack ends up in this Catch and is reported under this routine's name.
    ''' </summary>
    Friend Sub DressRaglanFront()
		
		'Purpose: Dress raglan sleeve block style
		
		Try
			
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			
			BustCupAdjustment(BustAdj)
			
			GetFrontDartPoint(FUDartPoint, FLDartPoint)
			GetTShirtChest(FChest, BChest, FHip, BHip)
			
			GetWaist(FWaist, BWaist)
			CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			
            ' Lowers or raises the arm-depth point by twice the bust-cup adjustment, so a fuller
            ' cup lengthens the front above the waist.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
			FArmDepth.X = FArmDepth.X
			FArmDepth.Y = FArmDepth.Y
			' With WaistFit 2 the side waist takes the lower dart leg's X, so the side runs
			' straight down from the dart.
			If udtStyle.WaistFit = 2 Then FSideWaist.X = SideBottom.X
			' Slides the arm depth 1 unit along the line toward the side waist. The next line
			' resets X, so only the height change from this step is kept.
			Locate(FArmDepth, FSideWaist, 1, FArmDepth)
			FArmDepth.X = - FChest
			gdpFArmDepth.X = FArmDepth.X
			gdpFArmDepth.Y = FArmDepth.Y
			
			'***Draw neckline
			RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, 100, colUFront)
			
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
			' Bend point for the shoulder-to-underarm arc, 0.125 right of and 0.75 below the
			' shoulder point.
			dpP1.X = gdpFShldPt.X + 0.125
			dpP1.Y = gdpFShldPt.Y - 0.75
			'calc raglan arm length
			'***Draw arm
			gdFArmLength = LENGTHOFARC(gdpFShldPt, dpP1, FArmDepth)
			
			' Splits the armhole arc into a notch and a second point 0.25 further along. For
			' example, an arc 10 long gives points at 4 and 3.75 along the arc.
			LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
			LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
			
			' The chest point starts midway between the notch and the raglan neck point. It then
			' moves 0.375 off that straight line so the upper arc curves. The front passes
			' -gdRAngle here and the back passes gdRAngle.
			LocateMid(gdpFMidArm, gdpRaglanFMidNeck, gdpFMidChest)
			Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
			LinePt(gdpFMidChest, P0, 0.375, - gdRAngle, gdpFMidChest)
			DrawBustPt(BustAdj)
			AddArcBP(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
			gdFUpperArmLength = LENGTHOFARC(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
			AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
			gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
			' The front notch is a filled rectangle and the back notch is a filled circle, which
			' tells the two pieces apart.
			FilledRectangleMarking(gdpFMidArm)
			
			' FDarts 1 draws sheath dart legs and trues the dart end. FDarts 2 draws plain French
			' dart lines. Any other value draws no side dart.
			Select Case udtStyle.FDarts
				Case 1 'sheath darts
					DrawDartLeg(SideDartPt, SideTop)
					DrawDartLeg(SideDartPt, SideBottom)
					TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)
				Case 2 'french darts
					AddLineBP(SideDartPt, SideTop)
					AddLineBP(SideDartPt, SideBottom)
			End Select
			
			DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
			
			' Draws the waistline from centre front at x = 0 out to the side and records its
			' length.
			dpP0.X = 0
			dpP0.Y = FSideWaist.Y
			AddLineBP(dpP0, FSideWaist)
			gdFStWaistLen = LINELENGTH(dpP0, FSideWaist)
			
			'***Draw any waistline darts
			If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
			
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			
			' Runs after the front seams are added, so AddSeams only works on the finished front
			' layer. The back reuses the module fields set above.
			DressRaglanBack()
			
			dpP0.X = gdpFShldPt.X
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			
			
		Catch ex As Exception
			
			GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
			
		End Try
		
	End Sub
	
    ''' <summary>
    ''' Draws the darted back. It depends on BustAdj and gdFSideseamLength having been set by the
    ''' front before this call.
    ''' </summary>
    Friend Sub DressRaglanBack()

        'Purpose: Dress raglan sleeve block style

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetTShirtChest(FChest, BChest, FHip, BHip)
        GetWaist(FWaist, BWaist)
        CalcNeckline()
        ' BustAdj is not set here. The value comes from the front's BustCupAdjustment call.
        CalcNeckShoulderPoints(BustAdj)

        ' The armhole depth is two thirds of Cf. For example, Cf 15 gives a depth of 10.
        Depth = udtMeas.Cf / 3 * 2
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X
        ' Example with no chest or armdrop settings: shoulder Y 17 and Depth 10 give 17 - 7 * 0.6
        ' = 12.8.
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop
        BArmDepth.X = - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist is set temporarily at y = 0 so the arm depth can be measured up from it.
        ' It is moved to the fin length further down.
        BSideWaist.X = - (gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)
        ' Measures back from the side waist by the front's side-seam length, so the back side seam
        ' matches the front. The next line resets X, so only the height from this step is kept.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BArmDepth.X = - (gdBodyWidth - BChest)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        '***Draw arm
        gdBArmLength = LENGTHOFARC(gdpBShldPt, UarmMid, BArmDepth)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)

        LocateMid(gdpBMidArm, gdpRaglanBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
        LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)
        AddArcBP(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
        FilledCircleMarking(gdpBMidArm)

        '***Draw side
        BSideWaist.X = - (gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength
        If udtStyle.WaistFit = 2 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)

        ' The waistline starts at centre back, x = -gdBodyWidth.
        dpP0.X = - gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)
        gdBStWaistLen = LINELENGTH(dpP0, BSideWaist)

        '***Draw any waistline darts
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        ' The label sits 3 in from centre back and 2 above the depth line.
        dpP0.X = - (gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' Moves the finished back layer by the offset so it does not overlap the front. The X
        ' shift is kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Builds the undarted front with an empire waistline, then draws the matching back.
    ''' </summary>
    Friend Sub DressRaglanNoDartFront()

        'Purpose: Dress raglan sleeve block style

        Dim WaistHipDiff As Double
        Dim AddBackLen As Double

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Uses dress waist lengths instead of skirt fin lengths.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)

            GetTShirtChest(FChest, BChest, FHip, BHip)
            GetWaist(FWaist, BWaist)
            '***Calculate top of front armscye depth
            Depth = udtMeas.Cf / 3 * 2
            ' This works out to Depth = Cb / 2 - 0.625. For example, Cf 15 and Cb 16 give 10, then
            ' AddBackLen 3, then Depth 7.375.
            AddBackLen = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (AddBackLen - 0.375)

            dpP0.X = - FChest
            dpP0.Y = Depth
            dpP1.X = - FHip
            dpP1.Y = FrontFinLength
            ' Drops the arm depth by Armdrop along the line from chest width toward hip width at
            ' the fin length. X is then reset to the chest width.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.X = - FChest
            FSideWaist.X = - FWaist
            FSideWaist.Y = 0
            '***Calculate and locate empire darts
            CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' WaistFit 2 makes the side vertical. Otherwise, torso darts put the side at hip minus
            ' 0.75. With neither, the side keeps the X set by CalcEmpireFrontDarts.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                If udtStyle.NumFTorsoDarts > 0 Then
                    FSideWaist.X = - (FHip - 0.75)
                End If
            End If
            FSideWaist.Y = 0

            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            '***Set finlengths for empire waistline
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            '***Draw neckline
            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, 100, colUFront)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            '***Do raglan sleeve block arm depth pt
            dpP1.X = gdpFShldPt.X + 0.125
            dpP1.Y = gdpFShldPt.Y - 0.75
            'calc raglan arm length
            '***Draw raglan arm
            gdFArmLength = LENGTHOFARC(gdpFShldPt, dpP1, FArmDepth)

            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)

            LocateMid(gdpFMidArm, gdpRaglanFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
            LinePt(gdpFMidChest, P0, 0.375, - gdRAngle, gdpFMidChest)

            DrawBustPt(BustAdj)
            AddArcBP(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)

            gdFUpperArmLength = LENGTHOFARC(gdpRaglanFMidNeck, gdpFMidChest, gdpFMidArm)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            FilledRectangleMarking(gdpFMidArm)
            '***Draw side
            FSideWaist.Y = FrontFinLength
            AddLineBP(FArmDepth, FSideWaist)
            ' Stores the side-seam length before the back is drawn. The back uses it so both side
            ' seams match.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Copied to a global for EmpireFrontWaistline.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            EmpireFrontWaistline()

            dpP0.X = gdpFShldPt.X
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '***Add seams if they are desired
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            '***Draw back raglan block
            DressRaglanNoDartBack()

        Catch ex As Exception

            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the undarted empire back. It uses the same depth formula as the front, and its side
    ''' seam length comes from the front's stored value.
    ''' </summary>
    Friend Sub DressRaglanNoDartBack()

        'Purpose: Dress raglan sleeve block style
        Dim WaistHipDiff As Double
        Dim AddBackLen As Double

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetTShirtChest(FChest, BChest, FHip, BHip)
        GetWaist(FWaist, BWaist)
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Depth = udtMeas.Cf / 3 * 2
        AddBackLen = Depth + 1 - udtMeas.Cb / 2
        Depth = Depth - (AddBackLen - 0.375)


        BArmDepth.X = - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        '***Calculate and draw empire darts
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        '***Set finlengths for empire waistline
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        '***Do raglan sleeve block arm depth pt
        '***Do raglan sleve block arm
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop
        BArmDepth.X = - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)
        ' Matches the back side seam to gdFSideseamLength measured from the empire side waist. X
        ' is restored on the next line.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BArmDepth.X = - (gdBodyWidth - BChest)
        '***Create vertical side length so that end of full length arm can be determined
        If udtStyle.WaistFit = 2 Then BArmDepth.X = BSideWaist.X
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
        gdBArmLength = LENGTHOFARC(gdpBShldPt, UarmMid, BArmDepth)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)

        LocateMid(gdpBMidArm, gdpRaglanBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
        LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)
        AddArcBP(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpRaglanBMidNeck, gdpBMidChest, gdpBMidArm)
        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
        FilledCircleMarking(gdpBMidArm)

        '***Draw side
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = - (gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' Copied to a global for EmpireBackWaistline.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        EmpireBackWaistline()
        gdBWaistLength = BWaist
        '***Add seams if they are desired
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)


        ' Same separation step as the darted back, which moves layer 104 away from the front.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
End Module
