''' <summary>
''' Every working point is module-level and shared by all routines here. gdFSideseamLength and
''' gdFShLth are written by the front routines and read by SheathActionPleatBack, SheathVentBack and
''' BackVentOverlay. A front must be drafted before a back for the sideseams and shoulders to match.
''' </summary>
Module modSheathScrubs
    Private colLayerColor As System.Drawing.Color
    Private RNeckPt As modStructures.Point2d, RShoulderPt As modStructures.Point2d, LNeckPt As modStructures.Point2d,
        LShoulderPt As modStructures.Point2d, RFArmDepth As modStructures.Point2d, RFSideWaist As modStructures.Point2d,
        RBArmDepth As modStructures.Point2d, RBSideWaist As modStructures.Point2d, LBArmDepth As modStructures.Point2d,
        LBSideWaist As modStructures.Point2d, RArmscyeTop As modStructures.Point2d, LArmscyeTop As modStructures.Point2d,
        RArmscyeBottom As modStructures.Point2d, LArmscyeBottom As modStructures.Point2d, RUArmMid As modStructures.Point2d,
        LUArmMid As modStructures.Point2d, RLArmMid As modStructures.Point2d, LLArmMid As modStructures.Point2d,
        RFUDartPoint As modStructures.Point2d, RMidSidePt As modStructures.Point2d, CfNeckPt As modStructures.Point2d,
        Int1 As modStructures.Point2d
    Private lReturnVal As Long
    Private BWDart As Double, BLDartPoint As modStructures.Point2d, FWDart As Double, SideFrontFinLength As Double,
      SideBackFinLength As Double, BArmDepth As modStructures.Point2d, BNeckPt As modStructures.Point2d,
      FSideHem As modStructures.Point2d, BSideHem As modStructures.Point2d, FSideHip As modStructures.Point2d,
      BSideHip As modStructures.Point2d, BUDartPoint As modStructures.Point2d, FArmDepth As modStructures.Point2d,
      ArmscyeTop As modStructures.Point2d, ArmscyeBottom As modStructures.Point2d, ShoulderLeft As modStructures.Point2d,
      ShoulderRight As modStructures.Point2d, NeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d,
      LArmMid As modStructures.Point2d, UarmMid As modStructures.Point2d
    Private SideDartAngle As Double, SideDartCenter As modStructures.Point2d, SideDartPt As modStructures.Point2d,
      WaistDartPt As modStructures.Point2d, WaistDartCenter As modStructures.Point2d, SideTop As modStructures.Point2d,
      SideBottom As modStructures.Point2d, WaistLeftDart As modStructures.Point2d, WaistRightDart As modStructures.Point2d,
      BChest As Double, BSideWaist As modStructures.Point2d, dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d,
      dpP2 As modStructures.Point2d, FChest As Double, Depth As Double, FWaist As Double, FSideWaist As modStructures.Point2d,
      FUDartPoint As modStructures.Point2d, LegLength As Double, P0 As modStructures.Point2d, P1 As modStructures.Point2d,
      P2 As modStructures.Point2d
    Private FrontFinLength As Double, BackFinLength As Double, FHip As Double, BHip As Double, BustAdj As Double,
      BWaist As Double, BExtension As Double, FLDartPoint As modStructures.Point2d, iLayerNum As Integer

    ''' <summary>
    ''' Drafts the mock-wrap front: a Front piece with its side panels, and an Upper Front piece
    ''' (131) whose neckline crosses the centre front at Int1.
    ''' </summary>
    Friend Sub SheathMockWrapFront()
        Dim dFrontSide As Double

        Try
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'Calculate Frontside waistlines
            dFrontSide = (Depth + 1) - (udtMeas.Cb / 2)
            ' The net effect of these two lines is that Depth becomes Cb / 2 - 0.625, whatever it
            ' held before: Depth - ((Depth + 1) - Cb / 2 - 0.375) = Cb / 2 - 0.625. With Cb = 16
            ' this gives 7.375.
            Depth = Depth - (dFrontSide - 0.375)

            SideDartAngle = 0
            'Calculate the Frontside armhole, and sideseams
            'Top point, off the paper
            dpP0.X = 0 - FChest
            dpP0.Y = Depth
            'Bottom point, off the paper
            dpP1.X = 0 - FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            'locate the waist point
            'If no waistline, set the waist to the armhole location
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = 0 - (FHip - 0.75)
            End If
            FArmDepth.Y = FArmDepth.Y + 1 / 2
            ' gdFSideseamLength below is taken after the arm depth is raised by 1/2 and the waist
            ' is set to Y = 0. The back routines size their sideseam from this value.
            FSideWaist.Y = 0
            'Figure out the sideseam's length
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'Calc Front Neckline
            CalcNeckline()
            'Calculate the shoulder point
            CalcNeckShoulderPoints(BustAdj)

            'Calculate the armhole
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Keep the unmirrored neck point. NeckPt is negated for the neck panel further down,
            ' and the crossover arc still needs this side's copy.
            LNeckPt.X = NeckPt.X
            LNeckPt.Y = NeckPt.Y

            DrawBustPt(BustAdj)

            'Shoulder to Armhole
            'draw shouldersline at front side
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            'CENTER FRONT SIDE PANELS
            'draw the armhole to the waistline
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' SheathFrontWaistDarts runs once for each side, before and after giFBodySide changes.
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Draws the Skirt
            If Not giGarmentType = 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            'SIDE FRONT SIDE PANELS
            giFBodySide = 1

            ' Only X is negated to draw the second side panel and the Y values stay. NeckPt,
            ' ShoulderPt and LArmMid are not flipped until the neck panel below.
            DrawBustPt(BustAdj)
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X

            Select Case udtStyle.WaistFit
                Case 2
                    dpP0.X = FArmDepth.X
                    dpP0.Y = 0
                    ' With no waistline, the mid point is taken between the arm depth and the
                    ' point below it on Y = 0.
                    LocateMid(dpP0, FArmDepth, RMidSidePt)

                Case Else
                    'Locate center of sideseam.
                    LocateMid(FSideWaist, FArmDepth, RMidSidePt)
                    AddLineBP(RMidSidePt, FSideWaist)
                    DrawDiamondMarking(FSideWaist)
            End Select

            'Draw right C.F. to mid Sideseam
            Locate(NeckPt, ShoulderPt, 0.25, CfNeckPt)
            LinePt(NeckPt, CfNeckPt, 0.25, gdRAngle, CfNeckPt)
            AddArcBP(NeckPt, CfNeckPt, RMidSidePt)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Draws the Skirt
            Select Case udtStyle.WaistFit
                Case 2
                    Call DrawSheathFrontSkirt(RMidSidePt, FHip, iLayerNum, colLayerColor)
                Case Else
                    Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select

            'Seams
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, modLayerConstants.colUFront, True)
            End If

            ' Seams for piece 100 are added before this layer switch. Everything after it is drawn
            ' for the neck panel.
            GetLayer(iLayerNum, colLayerColor, 9)
            'NECK PANELS
            NeckPt.X = -NeckPt.X
            ShoulderPt.X = -ShoulderPt.X
            LArmMid.X = -LArmMid.X
            'draw shouldersline at front side
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
            'draw the Shoulder To the ArmholesTop
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            'draw the ArmholesTop to the Armscye bottom
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            ' dpP1 and dpP2 form the vertical line X = 0 from Y = 20 down to Y = -20. The arc from
            ' LNeckPt through CfNeckPt to RMidSidePt is intersected with this line to give Int1,
            ' so the segment has to span the arc's height.
            dpP1.X = 0
            dpP1.Y = 20
            dpP2.X = 0
            dpP2.Y = -20
            FindArcInt(dpP1, dpP2, LNeckPt, CfNeckPt, RMidSidePt, Int1, dpP0, lReturnVal)
            ' LegLength is the arc length from LNeckPt to Int1. The next point is asked for 1/4
            ' beyond that length and serves as the middle point of the arc from Int1 to
            ' RMidSidePt.
            LegLength = LENGTHOFARC(LNeckPt, CfNeckPt, Int1)

            LocatePtArc(LNeckPt, CfNeckPt, Int1, LegLength + 1 / 4, dpP0)
            AddArcBP(Int1, dpP0, RMidSidePt)

            ' CfNeckPt is negated only after the right-hand arcs are drawn. The mirrored copy
            ' shapes the arc from the mirrored NeckPt to Int1.
            CfNeckPt.X = -CfNeckPt.X
            AddArcBP(NeckPt, CfNeckPt, Int1)

            ' Int1 is marked on layer 9 and again on layer 1, so the crossover point appears on
            ' both front pieces.
            CircleMarking(Int1)

            AddLineBP(FArmDepth, RMidSidePt)
            GetLayer(iLayerNum, colLayerColor, 1)
            CircleMarking(Int1)

            GetLayer(iLayerNum, colLayerColor, 9)
            If udtSetting.SeamAll > 0 Then
                AddSeams(131, modLayerConstants.colYFront, True)
            End If
            dpP0.X = 3
            dpP0.Y = FArmDepth.Y + 3
            gsPieceName = "Upper Front"
            DrawStyleText(dpP0, 131)

            'Calculate Garment Separation points
            dpP0.X = 3
            dpP0.Y = 3
            SeparatePieces(131, dpP0)

        Catch ex As Exception
            Dim strProcName As String
            strProcName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    Friend Sub SheathPuzzleFront()
        Dim dpFSideHemLeft As New modStructures.Point2d        'Front Side Hem Left Point
        Dim dpFSideHipLeft As New modStructures.Point2d        'Front Side Hip Left Point
        Dim dpFSideHipCentL As New modStructures.Point2d       'Front Side Hip Left Point with some more centerish xvalue
        Dim dpFSideHemRight As New modStructures.Point2d       'Front Side Hip Right Point with some more centerish xvalue
        Dim dpRFUDartPoint As New modStructures.Point2d        'Lower Dart Point -Xoffset
        Dim dpRLDartPoint As New modStructures.Point2d         'Lower Dart Point +Xoffset
        Dim dpRNeckPt As New modStructures.Point2d             'Mirrored Neck Point
        Dim dpRShoulderPt As New modStructures.Point2d         'Shoulder Point +Xoffset

        Try

            '*** get the garment settings ***
            giFBodySide = 0
            'Get the layer_color for drawing the bodylines.
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            '*** calculate the base points ***
            ' this is the 0,0 starting point for the garment
            Depth = udtMeas.Cb / 2

            'manually set side seam variables
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'Then lower dart point
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            'Copy the front UD point to the Right
            RFUDartPoint.X = 0 - FUDartPoint.X
            RFUDartPoint.Y = FUDartPoint.Y

            FSideHip.X = 0 - FHip

            'Dont need a hip depth, as we are making something with some version of a skirt
            FSideHem.X = FSideHip.X

            'hem will always be on the form
            If udtSetting.HipDepth >= udtSetting.FinLength Then
                ' This keeps the hip above the hem: when HipDepth reaches FinLength, the hip is
                ' set 1 above the hem. FinLength 20 and HipDepth 22 give hip Y = -19 and hem Y =
                ' -20.
                FSideHip.Y = 0 - (udtSetting.FinLength - 1)
                FSideHem.Y = 0 - udtSetting.FinLength
            Else
                FSideHip.Y = 0 - udtSetting.HipDepth
                FSideHem.Y = 0 - udtSetting.FinLength
            End If

            'Modify the points on the right to create new ones on the left
            dpFSideHipCentL.X = 0 - FHip
            ' The points 0.25 above the hip are middle points for the curved lower sideseams
            ' (WaistFit 1 or 3). The right-hand ones reuse X = FHip.
            dpFSideHipCentL.Y = FSideHip.Y + 0.25
            dpFSideHipLeft.X = FHip
            dpFSideHipLeft.Y = FSideHip.Y
            dpFSideHemRight.X = dpFSideHipLeft.X
            dpFSideHemRight.Y = dpFSideHipCentL.Y
            dpFSideHemLeft.X = dpFSideHipLeft.X
            dpFSideHemLeft.Y = FSideHem.Y

            'Figure out the True Right Frontside Center front dart locations.
            dpRFUDartPoint.X = RFUDartPoint.X - 1
            dpRFUDartPoint.Y = FSideHem.Y
            dpRLDartPoint.X = RFUDartPoint.X + 1
            dpRLDartPoint.Y = FSideHem.Y

            ' 'We use it to get our center front points straight again in one step
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, modLayerConstants.colUFront)

            ' 'A half Neck curve on the right
            DrawRightFrontNeckline(BustAdj, SideDartAngle, FrontFinLength)

            ' 'Copy the Neckpoint and Shoulder point
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Mirror the neck point to the left
            dpRNeckPt.X = -NeckPt.X
            dpRNeckPt.Y = NeckPt.Y
            'Copy the shoulder point at the neck to the frontside x, y
            dpRShoulderPt.X = -ShoulderPt.X
            dpRShoulderPt.Y = ShoulderPt.Y

            'Adjust the Right Front Shoulder Point
            If udtSetting.ShoulderLength > 0 Then
                ' When ShoulderLength > 0, the shoulder is raised 1/4 above the stored point
                ' before Locate is given the negative ShoulderLength.
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            ' ' 'Find the shoulder
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' ' 'Store the shoulder length
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'mirror the Left Shoulder Point over to the right side, to give us a place for the shoulder hole
            dpRShoulderPt.X = -ShoulderPt.X
            dpRShoulderPt.Y = ShoulderPt.Y
            'Find the Upper Arm Mid point
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            'Find the Top of the Armhole
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop sits halfway between the shoulder and the arm depth, shifted by
            ' FChestLevel. Shoulder Y 16, arm depth Y 8 and FChestLevel 0.5 give 12.5.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) _
                        + udtSetting.FChestLevel
            'Figure the Bottom Armhole
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            End If

            'Mirror all the armhole pieces
            RArmscyeTop.X = -ArmscyeTop.X
            RArmscyeTop.Y = ArmscyeTop.Y
            RFArmDepth.X = 0 - FArmDepth.X
            RFArmDepth.Y = FArmDepth.Y
            RFSideWaist.X = 0 - FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RUArmMid.X = 0 - UarmMid.X
            RUArmMid.Y = UarmMid.Y
            RLArmMid.X = 0 - LArmMid.X
            RLArmMid.Y = LArmMid.Y

            'Calc the totals for the variables from armhole to dart point
            LegLength = ArmscyeTop.Y - FUDartPoint.Y
            'Locate the Under Right Dart Point.
            FLDartPoint.X = RFUDartPoint.X
            FLDartPoint.Y = 0 - LegLength

            '*** draw the Center Front ***

            'draw shouldersline at front side
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'draw shouldersline at back side
            giFBodySide = 1
            DrawFrontShoulderLine(dpRNeckPt, dpRShoulderPt, ShoulderRight, ShoulderLeft)
            giFBodySide = 0

            'draw the shoulder to the armscyeTop at front side
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            ' gdFArmTop must be stored before gdFArmBot, so gdFArmLength below sums both halves.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

            'draw the shoulder to the armscyeTop at Left side
            AddArcBP(dpRShoulderPt, RUArmMid, RArmscyeTop)

            'draw the top of the armscyeTop to the Dart point
            AddLineBP(ArmscyeTop, RFUDartPoint)

            'draw the Dart point to the Backside ArmscyeTop at Left side
            AddLineBP(RFUDartPoint, RArmscyeTop)

            dpP0.X = 0
            dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth - 1
            dpP1.X = dpP0.X
            dpP1.Y = dpP0.Y - 4

            DrawGrainline(dpP0, dpP1)

            dpP0.X = ArmscyeTop.X + 6
            dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Top Section"
            DrawStyleText(dpP0, 100)

            ' Lines shared by two pieces are drawn again on each piece's layer, so every section
            ' gets a full outline.
            GetLayer(iLayerNum, colLayerColor, 7)

            'DRAW THE FRONT SECTION SHAPEDARTS
            'Draw the side seam at the Center Front
            AddLineBP(ArmscyeTop, RFUDartPoint)

            'draw the top of the armscyeTop to the Armhole bottom
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            'draw the armscye point to the side waist
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            'draw the upper hip to it's bottom point
            AddLineBP(FSideWaist, FLDartPoint)
            'Draw the upper center side
            AddLineBP(RFUDartPoint, FLDartPoint)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = FSideWaist.Y + 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y - 4
            gsPieceName = "Middle Left Section"
            DrawText(dpP0, 102)

            'DRAW THE RIGHT FRONT SECTION SHAPEDARTS
            GetLayer(iLayerNum, colLayerColor, 5)
            'DART POINT TO ARMYSCYE TOP
            AddLineBP(RFUDartPoint, RArmscyeTop)

            'draw the top of the armscyeTop to the Armhole bottom
            AddArcBP(RArmscyeTop, RLArmMid, RFArmDepth)

            'draw the armscye point to the side waist
            AddLineBP(RFArmDepth, RFSideWaist)

            'draw the upper hip to it's bottom point
            AddLineBP(FLDartPoint, RFSideWaist)

            'Draw the upper center side
            AddLineBP(RFUDartPoint, FLDartPoint)

            dpP0.X = RFArmDepth.X - 3
            dpP0.Y = FArmDepth.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = FSideWaist.Y + 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = RArmscyeTop.X
            dpP0.Y = RArmscyeTop.Y - 4
            gsPieceName = "Middle Right Section"
            DrawText(dpP0, 103)

            'DRAW THE SIDE SECTION
            GetLayer(iLayerNum, colLayerColor, 3)
            'DRAW THE LOWER SECTION
            'Is the side squared or rounded?
            Select Case udtStyle.WaistFit
                Case 1, 3
                    'draw the armyscye waist to the hip hemline with a curve
                    AddArcBP(FSideWaist, dpFSideHipCentL, FSideHip)             ' LOWER RIGHT SIDE PANEL SIDESEAM
                Case Else
                    'draw the armyscye waist to the hip hemline
                    AddLineBP(FSideWaist, FSideHip)                             ' RIGHT SIDE PANEL SIDESEAM
            End Select

            AddLineBP(FSideHip, FSideHem)                                       'LOWER FRONT SEAM TO HEM
            AddLineBP(dpRFUDartPoint, FSideHem)                                 ' HEM LINE

            'draw the right side of the dart waist to the hiphem point
            AddLineBP(FSideWaist, FLDartPoint)                                  'LOWER RIGHT SIDE SHAPE DART
            'draw the left side of the dart to the dart point to the hiphem point
            AddLineBP(FLDartPoint, dpRFUDartPoint)

            dpP0.X = FSideWaist.X + 2 / 2
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = dpRFUDartPoint.Y + 2 / 2

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 4
            gsPieceName = "Lower Left Section"
            DrawText(dpP0, 101)

            ' The layer is set directly on the CAD object. iLayerNum and colLayerColor are not
            ' changed by this.
            gActiveCAD.SetLayer(-1, 108)

            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)

            'DRAW THE LOWER SECTION
            ' Is the side squared or rounded?
            Select Case udtStyle.WaistFit
                Case 1, 3
                    'draw the armyscye waist to the hip hemline with a curve
                    AddArcBP(RFSideWaist, dpFSideHemRight, dpFSideHipLeft)      'LOWER LEFT SIDE PANEL
                Case Else
                    'draw the armyscye waist to the hip hemline
                    AddLineBP(RFSideWaist, dpFSideHipLeft)                      ' Left LOWER SIDE PANEL
            End Select

            AddLineBP(dpFSideHipLeft, dpFSideHemLeft)                          ' SIDESEAM TO HEM

            AddLineBP(dpRLDartPoint, dpFSideHemLeft)                           'HEM LINE

            'draw the right side of the dart waist to the hipHem point
            AddLineBP(FLDartPoint, RFSideWaist)                                'LOWER LeftSIDE SHAPE DART LineR
            'draw the left side of the dart to the dart point to the hiphem point
            AddLineBP(FLDartPoint, dpRLDartPoint)                              'LOWER SIDE CENTER LineL

            dpP0.X = RFSideWaist.X - 2 / 2
            dpP0.Y = RFSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = dpRLDartPoint.Y + 2 / 2

            DrawGrainline(dpP0, dpP1)

            dpP0.X = dpFSideHipLeft.X - 3
            dpP0.Y = FSideWaist.Y - 4
            gsPieceName = "Lower Right Section"
            DrawText(dpP0, 108)

            ' Each piece id here matches the id given to its label above.
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, modLayerConstants.colUFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(102, modLayerConstants.colUSFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(103, modLayerConstants.colUSSFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(101, modLayerConstants.colUCFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, modLayerConstants.colLFront, True)
            End If

            'Calculate Garment Separation points
            dpP0.X = 0
            dpP0.Y = 8
            SeparatePieces(100, dpP0)
            dpP0.X = -3
            dpP0.Y = 4
            SeparatePieces(102, dpP0)
            dpP0.X = 3
            dpP0.Y = 4
            SeparatePieces(103, dpP0)
            dpP0.X = -3
            dpP0.Y = -1
            SeparatePieces(101, dpP0)
            dpP0.X = 3
            dpP0.Y = -1
            SeparatePieces(108, dpP0)

        Catch ex As Exception
            Dim strProcName As String
            strProcName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the back as upper back, upper side, lower side and pleat facing pieces, and adds the
    ''' skirt unless ULength is 1. There is no Try here, so an exception reaches the caller.
    ''' </summary>
    Friend Sub SheathActionPleatBack()
        Dim dpNeckLeft As New modStructures.Point2d            'Back Neckpoint
        Dim ArmProbe As New modStructures.Point2d
        Dim Bottom As New modStructures.Point2d
        Dim GapProbe As New modStructures.Point2d
        Dim DartProbe As New modStructures.Point2d
        Dim ShoulderProbe As New modStructures.Point2d
        Dim Kick1Pt As New modStructures.Point2d

        '*** get the garment settings ***
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        ' The back depth is two thirds of Cf, so Cf = 15 gives 10.
        Depth = (udtMeas.Cf / 3) * 2

        '*** calculate the base points ***
        BArmDepth.X = 0 - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        'this is the 0,0 starting point for the garment
        BSideWaist.X = 0 - (gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0

        '*** create the back neckline ***
        DrawNecklineBack(BackFinLength, 104, modLayerConstants.colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        'calculate the base points
        'Find the Backside Armholedepth
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        'this locate the waistline point
        'If no waistline, set the waist to the armhole location
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = 0
        End If

        dpNeckLeft.X = gdpBNeckPt.X
        dpNeckLeft.Y = gdpBNeckPt.Y
        ' The shoulder length below is gdFShLth, set by a front routine, so the back and front
        ' shoulders match.
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        '*** draw the shoulder line ***
        Locate(dpNeckLeft, ShoulderPt, gdFShLth, ShoulderPt)

        ' The gdFShLth / 4 point and the midpoint between it and the neck split the shoulder for
        ' the pleat pieces. With gdFShLth = 5 the distance passed is 1.25.
        Locate(ShoulderPt, dpNeckLeft, gdFShLth / 4, ShoulderLeft)
        LocateMid(ShoulderLeft, dpNeckLeft, ShoulderRight)

        ' dpP0 is the centre back at the waist. Bottom is placed a third of the waist width along
        ' from the side, so a width of 9 puts it 3 along.
        dpP0.X = 0 - gdBodyWidth
        dpP0.Y = BSideWaist.Y
        LegLength = LINELENGTH(dpP0, BSideWaist)
        Locate(BSideWaist, dpP0, LegLength / 3, Bottom)
        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X - 2 / 8 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y
        GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)

        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        ' ArmProbe is the midpoint of the lower armhole arc. DartProbe and ShoulderProbe lie 1/4
        ' either side of it by arc length and shape the two halves; gdBArmBot = 4 puts them at
        ' 2.25 and 1.75.
        LocateMidArc(BArmDepth, LArmMid, ArmscyeTop, ArmProbe)
        LocatePtArc(BArmDepth, LArmMid, ArmscyeTop, gdBArmBot / 2 + 1 / 4, DartProbe)
        LocatePtArc(BArmDepth, LArmMid, ArmscyeTop, gdBArmBot / 2 - 1 / 4, ShoulderProbe)

        AddLineBP(dpNeckLeft, ShoulderLeft)
        CircleMarking(ShoulderLeft)

        ' dpP0, 1/4 above Bottom, is the bend point of the panel seam arcs. GapProbe sits a third
        ' of the way along the arc from Bottom to ArmProbe, and both pleat arcs end there.
        dpP0.X = Bottom.X
        dpP0.Y = Bottom.Y + 1 / 4
        LegLength = LENGTHOFARC(Bottom, dpP0, ArmProbe)
        LocatePtArc(Bottom, dpP0, ArmProbe, LegLength / 3, GapProbe)
        Locate(ShoulderLeft, dpNeckLeft, 1 / 4, P0)
        LinePt(ShoulderLeft, P0, 1 / 4, gdRAngle, P0)
        AddArcBP(ShoulderLeft, P0, GapProbe)
        AddArcBP(Bottom, dpP0, GapProbe)

        Kick1Pt.X = Bottom.X
        Kick1Pt.Y = BackFinLength
        ' Bottom gets a rectangle mark on every piece that meets there, so the pieces line up.
        RectangleMarking(Bottom)

        dpP0.X = 0 - gdBodyWidth
        dpP0.Y = BSideWaist.Y
        ' ULength = 1 closes the waist here. For other lengths the skirt is drawn instead.
        If udtStyle.ULength = 1 Then
            AddLineBP(Bottom, dpP0)
        End If
        'calculate the side waist for seams can go here
        gdBWaistLength = LINELENGTH(dpP0, Bottom)

        dpP0.X = 0 - (gdBodyWidth - 1 / 1)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        GetLayer(iLayerNum, colLayerColor, 6)

        AddLineBP(ShoulderPt, ShoulderRight)
        CircleMarking(ShoulderLeft)

        'from top SLseam to the start of the front armhole
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        AddArcBP(ArmscyeTop, DartProbe, ArmProbe)
        FilledCircleMarking(ArmscyeTop)

        'Draw the Kick Pleat
        dpP0.X = Bottom.X
        dpP0.Y = Bottom.Y + 1 / 4
        AddArcBP(Bottom, dpP0, ArmProbe)
        Locate(ShoulderRight, dpNeckLeft, 1 / 4, P1)
        LinePt(ShoulderRight, P1, 1 / 4, gdRAngle, P1)
        AddArcBP(ShoulderRight, P1, Bottom)

        RectangleMarking(Bottom)

        dpP0.X = ShoulderRight.X - 1 / 2
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Upper Side"
        DrawText(dpP0, 106)

        'Grainline on the Pleat
        dpP0.X = ShoulderRight.X + 1
        dpP0.Y = ShoulderRight.Y - 1
        dpP1.X = dpP0.X
        dpP1.Y = Bottom.Y + 3
        DrawGrainline(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, 8)

        AddArcBP(ArmProbe, ShoulderProbe, BArmDepth)

        'Pleat Fold Site seam
        dpP0.X = Bottom.X
        dpP0.Y = Bottom.Y + 1 / 4
        AddArcBP(Bottom, dpP0, ArmProbe)
        RectangleMarking(Bottom)

        Select Case udtStyle.WaistFit
            Case 1, 3
                AddLineBP(BArmDepth, BSideWaist)
            Case 2
                If udtStyle.ULength = 1 Then
                    AddLineBP(BArmDepth, BSideWaist)
                End If
        End Select

        If udtStyle.ULength = 1 Then
            AddLineBP(Bottom, BSideWaist)
        End If

        ' gdBWaistLength becomes the centre back to Bottom distance plus the Bottom to side waist
        ' distance. It is computed whether or not the waist lines were drawn.
        gdBWaistLength = gdBWaistLength + LINELENGTH(Bottom, BSideWaist)
        gdBStWaistLen = gdBWaistLength
        dpP0.X = GapProbe.X + 1
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Lower Side"
        DrawText(dpP0, 105)

        'Draws the Grainline
        dpP0.X = GapProbe.X + 2
        dpP0.Y = BArmDepth.Y - 3
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 1
        DrawGrainline(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, 4)

        'Pleat
        AddLineBP(ShoulderLeft, ShoulderRight)
        'ShoulderPoint to ArmscyeTop
        AddArcBP(ShoulderRight, P1, Bottom)
        AddArcBP(ShoulderLeft, P0, GapProbe)
        dpP0.X = Bottom.X
        dpP0.Y = Bottom.Y + 1 / 4
        AddArcBP(Bottom, dpP0, GapProbe)
        dpP0.X = ShoulderRight.X - 1 / 2
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Pleat Facing"
        DrawText(dpP0, 107)

        'Draw the Grainline
        dpP0.X = ShoulderRight.X
        dpP0.Y = ShoulderRight.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = Bottom.Y + 5
        DrawGrainline(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, 2)

        ' For WaistFit 2 the side waist now moves onto the arm depth in Y as well, so the back
        ' darts and skirt start from the armhole. Earlier only X was moved.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        If Not udtStyle.ULength = 1 Then
            DrawSheathActionPleatBackSkirt(Bottom, BSideWaist, BHip)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, modLayerConstants.colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(107, modLayerConstants.colUCBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(105, modLayerConstants.colUSBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(106, modLayerConstants.colUSSBack, True)
        End If

        'Calculate Garment Separation points
        dpP0.X = 0 - (FHip + 14)
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = 0 - (FHip + 8)
        dpP0.Y = 0
        SeparatePieces(107, dpP0)

        dpP0.X = 0 - (FHip + 3)
        dpP0.Y = 0
        SeparatePieces(106, dpP0)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Drafts the cross panel front as a Front piece and a Side Front piece, with the armhole and
    ''' shoulder points swung by the side dart angle.
    ''' </summary>
    Friend Sub SheathCrossPanelFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            'CALC BOTTOM WAIST DART UTILIZING FWAIST
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            'END SIDE SHAPE DART
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Then lower dart point
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ''*** calculate the base points ***
            'this is the 0,0 starting point for the garment
            Depth = udtMeas.Cb / 2

            '*** calculate the waist darts ****
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            'If no waistline, set the waist to the armhole location
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            End If

            '*** create the front neckline - right side***
            'this locates the middle front and the right front neckline

            GetExtensions(0, BExtension)
            CalcNeckline()

            'calculate the shoulder point
            CalcNeckShoulderPoints(BustAdj)

            'locate the back neckline extension
            DrawBackNeckline(BackFinLength, 104, modLayerConstants.colUBack)
            DrawCenterBack(BackFinLength, BExtension, 104, modLayerConstants.colUBack)

            'Calculate the front armhole
            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            GetLayer(iLayerNum, colLayerColor, 1)

            'draw the right armhole
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Add DartLeg Extension to the front armholes, shoulder, neckline
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each point is passed to LinePt with its own distance from FUDartPoint and the side
            ' dart angle, so the armhole and shoulder points move together. The moved ArmscyeTop
            ' is held in ArmscyeBottom until it is copied back below.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' ShoulderRight keeps its place for the Front shoulder lines. Its moved copy goes to
            ' ShoulderLeft for the side front piece.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            'draw the Shoulder to rightFrontDartPoint to waistRightDart
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            'notch these in this sequence with keyline passing through the points
            dpP1.X = WaistRightDart.X + 1 / 4
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            ' Two filled markers sit 2 along each dart leg from FUDartPoint, so the legs can be
            ' matched.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            GetLayer(iLayerNum, colLayerColor, 7)
            'draw the shoulder To the ArmholesTop
            AddLineBP(ShoulderLeft, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, 0, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            'LEFT SIDE
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2, 7/4 along the left waist leg, bends the arc between the two markers.
            Locate(FUDartPoint, WaistLeftDart, 7 / 4, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            'draw the shoulder to leftFrontDartPoint to waistLeftDart
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)

            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            'locate the Fside's armhole
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' The sideseam length is taken first. For WaistFit 2 the side waist is then moved onto
            ' the arm depth, so no sideseam is drawn and the skirt starts from the armhole.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                AddLineBP(FArmDepth, FSideWaist)
            ElseIf udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If

            'Draw the grainline on the front of the rightside shape dart panel
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            If Not giGarmentType = 5 Then
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If

            dpP0.X = ShoulderRight.X + 3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            'Add Cf
            GetLayer(iLayerNum, colLayerColor, 1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y
            DrawGrainline(dpP0, dpP1)

            giFBodySide = 1

            ' Mirror the points for the second side. NeckPt and ShoulderRight are not flipped.
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            FLDartPoint.X = -FLDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            WaistRightDart.X = -WaistRightDart.X

            dpP0.X = udtMeas.BustPoint
            dpP0.Y = udtMeas.BustDepth

            AddLineBP(NeckPt, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            AddLineBP(WaistRightDart, FLDartPoint)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            AddLineBP(dpP1, FLDartPoint)
            dpP1.X = WaistRightDart.X - 1 / 4
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P1)
            FilledRectangleMarking(FLDartPoint)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            ' GarmentType 2 with ULength 4 closes the hem with a plain line. Otherwise the hem
            ' gets markings, plus a hem-width box reaching SeamAll past the dart when seam
            ' allowance is on.
            If giGarmentType = 2 And udtStyle.ULength = 4 Then
                AddLineBP(dpP0, dpP1)
            Else
                DrawMarkings(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawMarkings(dpP0, dpP1)

                    dpP0.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawMarkings(dpP0, dpP1)
                End If
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, modLayerConstants.colUFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(102, modLayerConstants.colUSFront, True)
            End If

            ' Any HemlineSweep other than 1 or 3 takes the gap of 2, as the princess skirt draws it
            ' flared. With HemFlare = 2 that gives X = -7.
            Select Case udtStyle.HemlineSweep
                Case 1, 3
                    dpP0.X = -4
                    dpP0.Y = 0
                Case Else
                    dpP0.X = 0 - (5 + udtSetting.HemFlare)
                    dpP0.Y = 0
            End Select
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim strProcName As String
            strProcName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the vented back: upper and lower centre back pieces split KickPleatHeight below the
    ''' arm depth, plus a side back. There is no Try here, so an exception reaches the caller.
    ''' </summary>
    Friend Sub SheathVentBack()
        Dim DartLegPt As New modStructures.Point2d
        Dim BProbe As New modStructures.Point2d

        'CALCULATE VENTBACK SKIRT LENGTH
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        'CALCULATE INTERNAL BACK DART
        BWDart = GetBackDartWidth(BWaist, BHip)

        ''*** calculate the base points ***
        'this is the 0,0 starting point for the garment
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = 0 - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = 0 - (gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0

        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        '*** calculate the armhole, and sideseams ***
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        'CALCULATE PLEAT LENGTH
        Int1.X = 0 - gdBodyWidth
        ' Int1 sits on the centre back line (X = -gdBodyWidth), KickPleatHeight below the back arm
        ' depth. This is where the upper and lower centre back pieces split.
        Int1.Y = BArmDepth.Y - udtSetting.KickPleatHeight

        DartLegPt.X = BUDartPoint.X
        DartLegPt.Y = Int1.Y

        'adjust the pleat, and draw the back neckline
        DrawNecklineBack(Int1.Y, 106, modLayerConstants.colUSSBack)

        GetLayer(iLayerNum, colLayerColor, 6)

        CalcBackShoulderDarts()

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4
        ArmscyeTop.X = UarmMid.X - 2 / 8 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4

        '*** draw shoulder darts and shoulder to foreArmPoint(Bside)
        AddLineBP(BNeckPt, gdpLeftBackDt)
        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Then
            Locate(BNeckPt, gdpLeftBackDt, 1 / 2, P1)
            FilledEaseCircleMarking(P1)
        End If

        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)

        dpP1.X = BUDartPoint.X
        dpP1.Y = DartLegPt.Y + 1 / 4

        AddArcBP(gdpBShoulderDtPt, dpP1, DartLegPt)

        ' The dart point mark goes on the piece it falls on. Above the vent split it is drawn on
        ' layer 6, below it on layer 2. When BUDartPoint.Y equals DartLegPt.Y, neither mark is
        ' drawn.
        If BUDartPoint.Y > DartLegPt.Y Then FilledCircleMarking(BUDartPoint)

        ' The split line is drawn on layer 6 and again on layer 2, so each centre back piece gets
        ' its own edge.
        AddLineBP(Int1, DartLegPt)
        GetLayer(iLayerNum, colLayerColor, 2)

        AddLineBP(Int1, DartLegPt)

        If BUDartPoint.Y < DartLegPt.Y Then FilledCircleMarking(BUDartPoint)

        BProbe.X = Int1.X
        BProbe.Y = BackFinLength
        DrawCB(Int1, BProbe)

        ' With seam allowance on, the split edge gets a hemline SeamAll deep, and the back hem
        ' gets one too.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = Int1.X
            dpP0.Y = Int1.Y + udtSetting.SeamAll
            DrawHemline(Int1, dpP0)

            dpP0.X = Int1.X
            dpP0.Y = BackFinLength
            DrawHemline(BProbe, dpP0)
        End If

        AddLineBP(DartLegPt, WaistLeftDart)
        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        GetLayer(iLayerNum, colLayerColor, 8)

        'Draw the shoulder to the armhole
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)

        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Then
            Locate(ShoulderPt, gdpRightBackDt, 1 / 2, P0)
            FilledEaseCircleMarking(P0)
        End If

        Select Case udtStyle.ArmholeType
            Case 3
                DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
            Case Else
                'draw the back armhole
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        End Select

        AddLineBP(BUDartPoint, WaistRightDart)

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        'DRAW THE UPPERSIDESEAM TO SIDEWAIST
        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
            AddLineBP(BArmDepth, BSideWaist)
        ElseIf udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        End If

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3

        DrawGrainline(dpP0, dpP1)

        'Draw the Internal Darts if any
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        DrawSheathPrincessBackSkirt(BLDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        'Add ventback piece labels
        dpP0.X = 0 - (gdBodyWidth - 1 / 1)
        dpP0.Y = Int1.Y - 3
        gsPieceName = "Lower Center Back"
        DrawText(dpP0, 104)
        dpP0.X = 0 - (gdBodyWidth - 1 / 1)
        dpP0.Y = Int1.Y + 3
        gsPieceName = "Upper Center Back"
        DrawText(dpP0, 106)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, modLayerConstants.colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, modLayerConstants.colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(106, modLayerConstants.colUSSBack, True)

        ' Any HemlineSweep other than 1 or 3 takes the gap of 2, as the princess skirt draws it
        ' flared.
        Select Case udtStyle.HemlineSweep
            Case 1, 3
                dpP0.X = -8
                dpP0.Y = 0
            Case Else
                dpP0.X = (0 - udtSetting.HemFlare) * 2.5
                dpP0.Y = 0
        End Select

        SeparatePieces(105, dpP0)

        ' gdSideBackXOffset keeps the offset used for piece 105. Pieces 104 and 106 are shifted 5
        ' further left, and that value goes to gdBackXOffset. With HemFlare = 2, piece 105 is at X
        ' = -5 and pieces 104 and 106 are at X = -10.
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 5

        SeparatePieces(104, dpP0)
        dpP0.Y = 3
        SeparatePieces(106, dpP0)

        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Drafts the vent overlay piece (107) from the neck down to KickPleatHeight below the back arm
    ''' depth.
    ''' </summary>
    Friend Sub BackVentOverlay()

        Dim dpNeckLeft As New modStructures.Point2d            'Back Neckpoint

        giBBodySide = 0

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        '*** calculate the base points ***
        'this is the 0,0 starting point for the garment
        Depth = (udtMeas.Cf / 3) * 2
        BArmDepth.X = 0 - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = 0 - (gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0

        'calculate the armhole, and sideseams
        'this is the armhole to sleeves for back
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' BSideWaist is not the waist here. It sits 1/2 out from the arm depth and KickPleatHeight
        ' below it, the same height as the vent split in SheathVentBack for the same BArmDepth.
        BSideWaist.X = BArmDepth.X + 1 / 2
        BSideWaist.Y = BArmDepth.Y - udtSetting.KickPleatHeight

        '*** draw the back neckline ***
        DrawNecklineBack(BSideWaist.Y, 107, modLayerConstants.colUCBack)

        GetLayer(iLayerNum, colLayerColor, 4)

        'draw the armhole and shoulder
        dpNeckLeft.X = gdpBNeckPt.X
        dpNeckLeft.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'draw shouldersline at back side
        DrawBackShoulderLine(dpNeckLeft, ShoulderPt)

        'GET CORRECTED SHOULDER POINT IN FRONT, AND SET ARMHOLE
        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4
        ArmscyeTop.X = UarmMid.X - 2 / 8 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        DrawBackArmhole(dpNeckLeft, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        'set the shoulder point for the top comparison later
        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y

        '*** draw the back side and facing ***
        'draw the armyscye to sleeves roustmeet
        AddLineBP(BArmDepth, BSideWaist)
        'draw the sideseam
        dpP0.X = 0 - gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)

        If udtSetting.SeamAll > 0 Then AddSeams(107, modLayerConstants.colUCBack, True)


        dpP0.X = 0 - (gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y + 2
        gsPieceName = "Vent Back Overlay"
        DrawText(dpP0, 107)

        'Calculate Garment Separation points
        Select Case udtStyle.ULength
            ' ULength 0 or 4 pushes the overlay further aside: with FChest = 10 it goes to -30,
            ' and other lengths go to -25.
            Case 0, 4
                dpP0.X = 0 - FChest * 3
                dpP0.Y = 0
                SeparatePieces(107, dpP0)
            Case Else
                dpP0.X = 0 - FChest * 2.5
                dpP0.Y = 0
                SeparatePieces(107, dpP0)
        End Select

    End Sub

End Module
