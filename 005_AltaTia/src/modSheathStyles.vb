''' <summary>
''' Draws sheath-style garment pattern pieces into the active CAD drawing: a front cut into five
''' sections, a wrap-style front and back, a cowl front, and a one-piece chemise with strap, binding
''' and sleeve. Each routine fetches measurements through the Get/Calc helpers, then builds points
''' in a frame where X=0 is the front centre line and Y=0 is the waist. Negative X is the left half,
''' and the right half is made by negating X. Every piece goes on its own layer and colour, is
''' labelled, gets seams unless the garment type is 5, and is moved apart with SeparatePieces. The
''' module-level fields are shared scratch state that each routine overwrites. SheathBallerinaFront
''' ends by calling SheathBallerinaBack, which relies on gdFSideseamLength from the front and on
''' gdFShLth being set beforehand.
''' </summary>
Module modSheathStyles

    ''' <summary>
    ''' Shared scratch points and lengths; each routine reassigns the ones it needs, so a value read
    ''' without being set in the same routine is whatever an earlier routine left there.
    ''' </summary>
    Private BWaistDartPt As Point2d
    Private CfAtNeck As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private BArmDepth As Point2d
    Private BNeckPt As Point2d
    Private YokeDepth As Double
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private XOffset As Double
    Private yOffset As Double
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private BUDartPoint As Point2d
    Private DartPt As Point2d
    Private BWaistDart As Double
    Private FArmDepth As Point2d
    Private BXDiff As Double
    Private BYDiff As Double
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartAngle As Double
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private SideAtArm As Point2d
    Private BChest As Double
    Private BSideWaist As Point2d
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FShHt As Double
    Private FChest As Double
    Private Cwd As Double
    Private BWDart2 As Double
    Private FSw As Double
    Private Depth As Double
    Private YokeCfLength As Double
    Private Chest As Double
    Private FWaist As Double
    Private DartLength As Double
    Private FSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private LegLength As Double
    Private Int1 As Point2d
    Private Int2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d
    Private CbWaist As Double
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FWDart As Double
    Private FWDart2 As Double
    Private FHip As Double
    Private BHip As Double
    Private dAngle As Double
    Private MidChest As Point2d
    Private SideBottomLength As Double
    Private SideTopLength As Double
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double
    Private Bsw As Double
    Private Neck As Double
    Private BShHt As Double
    Private BShLth As Double
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private MidShlth As Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private BWDart As Double
    Private FLDartPoint As Point2d
    Private RNeckPt As Point2d
    Private RShoulderPt As Point2d
    Private LNeckPt As Point2d
    Private LShoulderPt As Point2d
    Private RFArmDepth As Point2d
    Private RFSideWaist As Point2d
    Private RBArmDepth As Point2d
    Private RBSideWaist As Point2d
    Private LBArmDepth As Point2d
    Private LBSideWaist As Point2d
    Private RArmscyeTop As Point2d
    Private LArmscyeTop As Point2d
    Private RArmscyeBottom As Point2d
    Private LArmscyeBottom As Point2d
    Private RUArmMid As Point2d
    Private LUArmMid As Point2d
    Private RLArmMid As Point2d
    Private LLArmMid As Point2d
    Private RFUDartPoint As Point2d
    ''' <summary>
    ''' Receives the Boolean from gActiveCAD.Last; the entity handle itself goes into glEHandle0.
    ''' </summary>
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws the front as five pieces: top, middle left, middle right, lower left and lower right,
    ''' on layers 100, 102, 103, 101 and 108. Every right-hand point is the matching left-hand point
    ''' with X negated. The shared dart line through RFUDartPoint and FLDartPoint is drawn again on
    ''' each layer, so every piece closes on its own layer.
    ''' </summary>
    Friend Sub SheathPuzzleFront()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            ' Chest, waist and hip must be fetched before GetFrontSideWaist, which takes all three
            ' as inputs.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Arm depth is 0.44 of Cb below the Cf level, less the arm drop; with Cb=16, Cf=14 and
            ' Armdrop=1, Depth=7.04 and FArmDepth.Y=5.96. X=-FChest puts the underarm on the left
            ' of centre.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ' Mirror of the upper dart point; this right-hand copy, not FUDartPoint, is the apex
            ' where all the sections meet.
            RFUDartPoint.X = -FUDartPoint.X
            RFUDartPoint.Y = FUDartPoint.Y

            FSideHip.X = -FHip
            FSideHem.X = FSideHip.X
            ' Keeps the hip above the hem: if HipDepth is at or past FinLength, the hip sits 1
            ' above the hem. With FinLength=20 and HipDepth=22, hip Y=-19 and hem Y=-20.
            If udtSetting.HipDepth >= udtSetting.FinLength Then
                FSideHip.Y = -(udtSetting.FinLength - 1)
                FSideHem.Y = -(udtSetting.FinLength)
            Else
                FSideHip.Y = -udtSetting.HipDepth
                FSideHem.Y = -(udtSetting.FinLength)
            End If

            ' Despite its R prefix this point is on the left (X=-FHip), 0.25 above the hip, and is
            ' the middle point of the left waist-to-hip arc.
            Dim RFHipEndpt As Point2d
            RFHipEndpt.X = -FHip
            RFHipEndpt.Y = FSideHip.Y + 0.25

            Dim LFHipEndPt As Point2d
            LFHipEndPt.X = FHip
            LFHipEndPt.Y = FSideHip.Y

            ' Middle point for the right-hand waist-to-hip arc: right-hand X, same height as the
            ' left arc's middle point.
            Dim LFHipArcPt As Point2d
            LFHipArcPt.X = LFHipEndPt.X
            LFHipArcPt.Y = RFHipEndpt.Y

            Dim LFHipHemEndPt As Point2d
            LFHipHemEndPt.X = FHip
            LFHipHemEndPt.Y = FSideHem.Y

            ' The hem ends sit 1 either side of the dart line, so both lower pieces flare at the
            ' hem; with RFUDartPoint.X=3.5 they are 2.5 and 4.5.
            Dim LFHemEndPt As Point2d
            LFHemEndPt.X = RFUDartPoint.X - 1.0#
            LFHemEndPt.Y = FSideHem.Y

            Dim RFHemEndPt As Point2d
            RFHemEndPt.X = RFUDartPoint.X + 1.0#
            RFHemEndPt.Y = FSideHem.Y

            ' Draw the neckline and get the NeckPt and ShoulderPt 
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            ' Both neckline calls report through gdpFNeckPt and gdpFShldPt, so those globals are
            ' copied only after the calls.
            Call DrawRightFrontNeckline(FrontFinLength)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' Calculate the left & right neck & shoulder points 
            Dim LNeckPt As Point2d
            LNeckPt.X = -NeckPt.X
            LNeckPt.Y = NeckPt.Y
            Dim LShoulderPt As Point2d
            LShoulderPt.X = -ShoulderPt.X
            LShoulderPt.Y = ShoulderPt.Y

            ' Adjust the shoulderline
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' Shoulder length is taken after the adjustment and kept globally; only the X of the
            ' left shoulder copy is refreshed afterwards.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LShoulderPt.X = -ShoulderPt.X

            ' Calculate UArmMid, ArmscyeTop, LArmMid
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Right side points
            RArmscyeTop.X = -ArmscyeTop.X
            RArmscyeTop.Y = ArmscyeTop.Y
            RFArmDepth.X = -FArmDepth.X
            RFArmDepth.Y = FArmDepth.Y
            RFSideWaist.X = -FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RUArmMid.X = -UarmMid.X
            RUArmMid.Y = UarmMid.Y
            RLArmMid.X = -LArmMid.X
            RLArmMid.Y = LArmMid.Y
            ' The lower dart point mirrors the armhole-to-dart distance below the waist. With
            ' ArmscyeTop.Y=10 and FUDartPoint.Y=4, LegLength=6 and FLDartPoint=(RFUDartPoint.X,
            ' -6). This replaces the value from GetFrontDartPoint.
            LegLength = ArmscyeTop.Y - FUDartPoint.Y
            FLDartPoint.X = RFUDartPoint.X
            FLDartPoint.Y = -LegLength

            ' Draw the front shoulder line
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontShoulderLine(LNeckPt, LShoulderPt, ShoulderRight, ShoulderLeft)

            ' Draw the left front armhole: UArmMid to ArmscyeTop to FArmDepth
            Call AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            Call AddArcBP(LShoulderPt, RUArmMid, RArmscyeTop)
            ' Last must follow the Add call directly so glEHandle0 names the entity just drawn;
            ' SetDoNotCopyXData then tags it. The same pair follows the first edge on each layer.
            bReturnval = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)

            ' The top section's lower edge is a V from both armhole tops down to the dart apex.
            Call AddLineBP(ArmscyeTop, RFUDartPoint)
            Call AddLineBP(RFUDartPoint, RArmscyeTop)
            dpP0.X = ArmscyeTop.X + 6.0#
            dpP0.Y = ArmscyeTop.Y + 1.0#
            gsPieceName = "Top Section"
            Call DrawStyleText(dpP0, 100)

            ' The same ArmscyeTop-to-apex edge is redrawn on layer 102 so the middle-left piece is
            ' closed on its own layer.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            Call AddLineBP(ArmscyeTop, RFUDartPoint)
            bReturnval = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)

            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            Call AddLineBP(FArmDepth, FSideWaist)
            ' The front side seam length is kept globally for use by other pattern code.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Call AddLineBP(FSideWaist, FLDartPoint)
            Call AddLineBP(RFUDartPoint, FLDartPoint)
            dpP0.X = ArmscyeTop.X + 2.0#
            dpP0.Y = ArmscyeTop.Y - 4.0#
            gsPieceName = "Middle Left Section"
            Call DrawText(dpP0, 102)

            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)
            Call AddLineBP(RFUDartPoint, RArmscyeTop)
            bReturnval = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)

            Call AddArcBP(RArmscyeTop, RLArmMid, RFArmDepth)
            Call AddLineBP(RFArmDepth, RFSideWaist)
            Call AddLineBP(FLDartPoint, RFSideWaist)
            Call AddLineBP(RFUDartPoint, FLDartPoint)
            dpP0.X = RArmscyeTop.X - 2.0#
            dpP0.Y = RArmscyeTop.Y - 4.0#
            gsPieceName = "Middle Right Section"
            Call DrawText(dpP0, 103)

            ' draw left waist
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)
            ' WaistFit 1 or 2 gives a curved waist-to-hip edge through a point 0.25 above the hip,
            ' and 3 gives a straight one. Any other value draws no edge, so the handle taken next
            ' is of whatever entity was added before.
            Select Case udtStyle.WaistFit
                Case 1, 2
                    Call AddArcBP(FSideWaist, RFHipEndpt, FSideHip)
                Case 3
                    Call AddLineBP(FSideWaist, FSideHip)
            End Select
            bReturnval = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)

            Call AddLineBP(FSideHip, FSideHem)
            Call AddLineBP(LFHemEndPt, FSideHem)
            Call AddLineBP(FSideWaist, FLDartPoint)
            Call AddLineBP(FLDartPoint, LFHemEndPt)
            dpP0.X = FSideHip.X + 3.0#
            dpP0.Y = FSideWaist.Y - 4.0#
            gsPieceName = "Lower Left Section"
            Call DrawText(dpP0, 101)

            ' draw right waist
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.WaistFit
                Case 1, 2
                    Call AddArcBP(RFSideWaist, LFHipArcPt, LFHipEndPt)
                Case 3
                    Call AddLineBP(RFSideWaist, LFHipEndPt)
            End Select
            bReturnval = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            Call AddLineBP(LFHipEndPt, LFHipHemEndPt)

            Call AddLineBP(RFHemEndPt, LFHipHemEndPt)
            Call AddLineBP(FLDartPoint, RFSideWaist)
            Call AddLineBP(FLDartPoint, RFHemEndPt)
            dpP0.X = LFHipEndPt.X - 3.0#
            dpP0.Y = FSideWaist.Y - 4.0#
            gsPieceName = "Lower Right Section"
            Call DrawText(dpP0, 108)

            ' Seam allowance is added layer by layer, only when the garment type is not 5 and
            ' SeamAll is positive.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
                Call AddSeams(102, colUSFront, True)
                Call AddSeams(103, colUSSFront, True)
                Call AddSeams(101, colUCFront, True)
                Call AddSeams(108, colLFront, True)
            End If

            'Seperate pieces
            dpP0.X = 0.0#
            dpP0.Y = 8.0#
            Call SeparatePieces(100, dpP0)
            dpP0.X = -3.0#
            dpP0.Y = 4.0#
            Call SeparatePieces(102, dpP0)
            dpP0.X = 3.0#
            dpP0.Y = 4.0#
            Call SeparatePieces(103, dpP0)
            dpP0.X = -3.0#
            dpP0.Y = -1.0#
            Call SeparatePieces(101, dpP0)
            dpP0.X = 3.0#
            dpP0.Y = -1.0#
            Call SeparatePieces(108, dpP0)

        Catch ex As Exception
            ' Call General error handler using the function procedure name
            ' as the ProcName parameter.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Wrap front on layer 100. The left half has a normal neckline and armhole. The right half
    ''' replaces them with one curve from the neck point down to a third of the way up the side
    ''' seam. Ends by drawing the back.
    ''' </summary>
    Friend Sub SheathBallerinaFront()
        ' Ballerina styles

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            ' Calculate the neckline and get the NeckPt and ShoulderPt 
            Call CalcNeckline()
            Call CalcNeckShoulderPoints()
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Calculate UArmMid, ArmscyeTop, LArmMid
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Draw the front shoulder line and front armhole: UArmMid to ArmscyeTop to FArmDepth
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop)

            ' HemlineSweep 1 always draws the side seam. With HemlineSweep 2, the side seam is
            ' drawn only for WaistFit 1 or 2; otherwise the side waist is moved onto the arm
            ' depth, giving a side seam length of 0.
            Select Case udtStyle.HemlineSweep
                Case 1
                    Call AddLineBP(FArmDepth, FSideWaist)
                Case 2
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        Call AddLineBP(FArmDepth, FSideWaist)
                    Else
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y
                    End If
            End Select
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = -3.0#
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' Garment type 5 gets no skirt on either half.
            If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

            ' Right half: giFBodySide=1 is set before its geometry is drawn.
            giFBodySide = 1
            RArmscyeTop.X = -ArmscyeTop.X
            RFArmDepth.X = -FArmDepth.X
            RFArmDepth.Y = FArmDepth.Y
            RFSideWaist.X = -FSideWaist.X
            RFSideWaist.Y = FSideWaist.Y
            RUArmMid.X = -UarmMid.X
            RLArmMid.X = -LArmMid.X
            ' Locate, with a third of the side seam length, sets where the wrap curve meets the
            ' right side seam; with a 9 seam that distance is 3, and with the collapsed seam above
            ' it is 0.
            Call Locate(RFSideWaist, RFArmDepth, gdFSideseamLength / 3.0#, RFArmDepth)
            dpP0.X = RFArmDepth.X - 0.25
            dpP0.Y = RFArmDepth.Y + 0.05
            ' The curve bulges through a point 0.25 outward and 0.05 above its end; its length is
            ' stored in gdFNeckLength.
            Call AddArcBP(NeckPt, dpP0, RFArmDepth)
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, RFArmDepth)
            Call AddLineBP(RFArmDepth, RFSideWaist)
            If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(RFSideWaist, FHip)

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)

            ' The back is drawn in the same run and reads gdFSideseamLength set above.
            Call SheathBallerinaBack()

        Catch ex As Exception
            ' Call General error handler using the function procedure name
            ' as the ProcName parameter.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the wrap front on layer 104, drawn with centre back at X=-gdBodyWidth.
    ''' There is no Try here, so errors reach the caller; when called from SheathBallerinaFront,
    ''' that routine's Catch reports them.
    ''' </summary>
    Friend Sub SheathBallerinaBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        ' The left back underarm is BChest to the right of centre back. With gdBodyWidth=30 and
        ' BChest=9, it is at X=-21 and the mirrored one at X=-39.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Get the finished back neckline
        Call Locate(gdpBShldPt, gdpBNeckPt, gdFShLth, gdpBNeckPt)
        gdpBNeckPt.Y = gdpBNeckPt.Y - 0.25
        Call AddLineBP(gdpBNeckPt, gdpBShldPt)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Back armhole points mirror the front rules in X: 0.125 and 0.25 in the opposite
        ' direction, with BChestWidth added.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
        Call DrawBackArmhole(gdpBNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)

        Select Case udtStyle.HemlineSweep
            Case 1
                Call AddLineBP(BArmDepth, BSideWaist)
            Case 2
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    Call AddLineBP(BArmDepth, BSideWaist)
                Else
                    BSideWaist.X = BArmDepth.X
                    BSideWaist.Y = BArmDepth.Y
                End If
        End Select

        If giGarmentType <> 5 Then Call DrawSheathBackSkirt(BSideWaist, BHip)

        giBBodySide = 1
        LBArmDepth.X = -(gdBodyWidth + BChest)
        LBArmDepth.Y = BArmDepth.Y
        ' Straight fit (3) drops the side waist straight down from the underarm. Otherwise, back
        ' torso darts use BHip less 0.75 and no darts use BWaist. With gdBodyWidth=30 and BHip=10,
        ' that is X=-39.25.
        If udtStyle.WaistFit = 3 Then
            LBSideWaist.X = LBArmDepth.X
        Else
            If udtStyle.NumBTorsoDarts > 0 Then
                LBSideWaist.X = -(gdBodyWidth + (BHip - 0.75))
            Else
                LBSideWaist.X = -(gdBodyWidth + BWaist)
            End If
        End If
        LBSideWaist.Y = BSideWaist.Y

        ' Uses the front's side seam length, so the back wrap curve meets the side seam at the
        ' same third as the front.
        Call Locate(LBSideWaist, LBArmDepth, gdFSideseamLength / 3.0#, LBArmDepth)
        dpP0.X = LBArmDepth.X + 0.25
        dpP0.Y = LBArmDepth.Y + 0.05
        Call AddArcBP(gdpBNeckPt, dpP0, LBArmDepth)
        gdBNeckLength = LENGTHOFARC(gdpBNeckPt, dpP0, LBArmDepth)
        Call AddLineBP(LBArmDepth, LBSideWaist)
        If giGarmentType <> 5 Then Call DrawSheathBackSkirt(LBSideWaist, BHip)

        'Write piece name
        dpP0.X = -(gdBodyWidth - 3.0#)
        dpP0.Y = Depth + 2.0#
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)

        'Seperate pieces
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Cowl front on layer 100: the left half is drawn, then the shared fields are mirrored in
    ''' place and the right half is drawn. Neck binding lines and a diagonal grainline follow.
    ''' </summary>
    Friend Sub SheathCowlFront()
        ' cowl styles

        Dim LNeckPt As Point2d

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Draw the neckline and get the NeckPt and ShoulderPt 
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' Calculate UArmMid, ArmscyeTop, LArmMid
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' ArmscyeBottom starts at ArmscyeTop and is where the upper and lower armhole drawings
            ' meet.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeBottom)
            Call DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)
            Call AddLineBP(FArmDepth, FSideWaist)
            bReturnval = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = FArmDepth.X + 6.0#
            dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' Darts are drawn once here for the left half and again after the dart fields are
            ' mirrored below.
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()

            Dim LShoulderPt As Point2d
            ' Garment type 5 gets no skirt. With ULength 1, a waist line runs from centre (X=0) to
            ' the side at side-waist height instead.
            Select Case giGarmentType
                Case 5     'evening wrap
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0.0#
                        dpP0.Y = FSideWaist.Y
                        Call AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else
                    Call DrawSheathFrontSkirt(FSideWaist, FHip)
            End Select

            ' right side points
            giFBodySide = 1
            Select Case udtStyle.FNeckline
                Case Else
                    LNeckPt.X = -NeckPt.X
                    LNeckPt.Y = NeckPt.Y
            End Select
            LShoulderPt.X = -ShoulderPt.X
            LShoulderPt.Y = ShoulderPt.Y
            ArmscyeBottom.X = -ArmscyeBottom.X
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            WaistRightDart.X = -WaistRightDart.X
            WaistLeftDart.X = -WaistLeftDart.X
            WaistDartPt.X = -WaistDartPt.X
            WaistDartCenter.X = -WaistDartCenter.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            Call DrawFrontShoulderLine(LNeckPt, LShoulderPt, ShoulderRight, ShoulderLeft)
            Call AddArcBP(LShoulderPt, UarmMid, ArmscyeBottom)
            Call AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            ' Marks the join of the two right armhole arcs.
            FilledRectangleMarking(ArmscyeBottom)
            Call AddLineBP(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            ' For garment type 5 the right half gets neither skirt nor waist line.
            If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

            ' Draw the casing
            If udtStyle.Casing Then Call DrawFrontWaistCasing(FChest)

            ' Draw the binding
            Call DrawMarkings(NeckPt, LNeckPt)
            LegLength = gdFShLth
            dpP1.X = NeckPt.X - LegLength
            dpP1.Y = NeckPt.Y
            dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)
            Call LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)
            Call AddLineBP(P0, NeckPt)
            dpP0.X = -0.25
            dpP0.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0.0#
            dpP1.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)
            Call AddArcBP(P0, dpP0, dpP1)

            ' The same construction for the other neck point, with the horizontal offset and the
            ' arc's middle point on the opposite side.
            dpP1.X = LNeckPt.X + LegLength
            dpP1.Y = LNeckPt.Y
            dAngle = CalcAngle(LNeckPt, dpP1, LShoulderPt)
            Call LinePt(LNeckPt, dpP1, LegLength, -dAngle, P0)
            Call AddLineBP(P0, LNeckPt)
            dpP0.X = 0.25
            dpP0.Y = LNeckPt.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0.0#
            dpP1.Y = LNeckPt.Y + (udtSetting.FacingWidth * 2)
            Call AddArcBP(P0, dpP0, dpP1)

            ' Draw the grainline
            dpP0.X = -(FChest - 2)
            dpP0.Y = 1.0#
            dpP1.X = FChest + 2
            dpP1.Y = 1.0#
            Call LinePt(dpP0, dpP1, -(FChest * 2.0#), -(DEG2RAD(-45)), dpP1)
            dpP0.X = dpP0.X + 1.0#
            dpP1.X = dpP1.X + 1.0#
            Call DrawGrainline(dpP0, dpP1)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)

        Catch ex As Exception
            ' Call General error handler using the function procedure name
            ' as the ProcName parameter.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chemise: one combined front/back piece on layer 100, whose front edge is at +1.5*gdBodyWidth
    ''' and back edge 1.5*gdBodyWidth beyond the underarm, plus a shoulder strap on layer 101. A
    ''' back binding and a sleeve are made by helper calls, then layers 101, 129 and 119 are moved.
    ''' There is no Try, so errors reach the caller.
    ''' </summary>
    Friend Sub ChemiseReine()

        Dim ArmscyeBack As Point2d
        Dim FNeckPt As Point2d
        Dim dPf As Point2d
        Dim dPb As Point2d
        Dim dPbHem As Point2d

        ' With PnstScale 6, each edge sits 0.25*6=1.5 gdBodyWidth out; with gdBodyWidth=20, the
        ' front edge is at X=30 and the back edge 30 left of the underarm.
        Dim PnstScale As Double = 6.0#
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        GetChest(FChest, BChest)

        ' Arm depth is two-thirds of Cf (10 for Cf=15); the hem is at -FinLength below the waist.
        Depth = udtMeas.Cf / 3.0# * 2.0#

        ' Calculate the leg length
        FrontFinLength = -udtSetting.FinLength
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth - udtSetting.Armdrop

        FNeckPt.X = gdBodyWidth * 0.25 * PnstScale
        FNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

        dPf.X = FNeckPt.X
        dPf.Y = FrontFinLength

        dPb.X = FArmDepth.X - gdBodyWidth * 0.25 * PnstScale
        dPb.Y = udtMeas.Cb - udtSetting.BNeckDepth

        dPbHem.X = dPb.X
        ' The back edge runs TrainLength further down than the front, forming the train.
        dPbHem.Y = FrontFinLength - udtSetting.TrainLength

        FSideHem.X = FArmDepth.X
        FSideHem.Y = dPf.Y

        ' Calculate the front armhole points
        Call CalcNeckline()
        Call CalcNeckShoulderPoints()
        Call CalcFrontArmhole(FArmDepth, ArmscyeTop)
        ' Both armholes are calculated from the same underarm point. The back top is then levelled
        ' with the front top, and the back edge starts at that height.
        Call CalcBackArmhole(FArmDepth, ArmscyeBack)
        ArmscyeBack.Y = ArmscyeTop.Y
        dPb.Y = ArmscyeBack.Y

        ' The front edge top is reset to 3 below the armhole top, replacing the FNeckDepth height
        ' set earlier.
        FNeckPt.Y = ArmscyeTop.Y - 3.0#
        Call AddLineBP(FNeckPt, dPf)
        Call DrawMarkings(dPb, dPbHem)
        ' When there is a seam allowance, short marks extend SeamAll beyond both ends of the back
        ' edge.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = dPb.X
            dpP0.Y = dPb.Y + udtSetting.SeamAll
            Call DrawMarkings(dPb, dpP0)
            dpP0.X = dPbHem.X
            dpP0.Y = dPbHem.Y - udtSetting.SeamAll
            Call DrawMarkings(dPbHem, dpP0)
        End If

        ' Draw the strap
        dpP0.X = FNeckPt.X - 0.25
        dpP0.Y = FNeckPt.Y
        Call AddArcBP(FNeckPt, dpP0, ArmscyeTop)
        ' The point StrapWidth along the front neck arc gets the filled-rectangle strap mark.
        Call LocatePtArc(ArmscyeTop, dpP0, FNeckPt, udtSetting.StrapWidth, dpP0)
        FilledRectangleMarking(dpP0)
        Call AddLineBP(dPb, ArmscyeBack)

        ' draw back armhole
        dpP0.X = ArmscyeBack.X - udtSetting.StrapWidth
        dpP0.Y = ArmscyeBack.Y
        FilledCircleMarking(dpP0)

        ' draw front armhole
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        RectangleMarking(ArmscyeTop)
        LArmMid.X = ArmscyeBack.X
        LArmMid.Y = ArmscyeBack.Y - 0.25
        Call AddArcBP(ArmscyeBack, LArmMid, FArmDepth)
        CircleMarking(ArmscyeBack)
        Call AddLineBP(dPf, FSideHem)

        ' Draw the bottom arc
        Call LocateMid(FSideHem, dPbHem, P0)
        dpP0.X = dPbHem.X + 0.25
        dpP0.Y = dPbHem.Y
        Call AddArcBP(dPbHem, dpP0, P0)
        dpP0.X = FSideHem.X - 0.25
        dpP0.Y = FSideHem.Y
        Call AddArcBP(FSideHem, dpP0, P0)
        ' Waist markings run across the piece at Y=0 and at RaiseWaist, with a rectangle mark 2
        ' below the waist on the front edge.
        dPf.X = FNeckPt.X
        dPf.Y = 0.0#
        dPb.X = dPb.X
        dPb.Y = 0.0#
        Call DrawMarkings(dPf, dPb)
        dPf.X = FNeckPt.X
        dPf.Y = udtSetting.RaiseWaist
        dPb.X = dPb.X
        dPb.Y = udtSetting.RaiseWaist
        Call DrawMarkings(dPf, dPb)
        dpP0.X = dPf.X
        dpP0.Y = -2.0#
        Call RectangleMarking(dpP0)

        'Write piece name
        dpP0.X = FArmDepth.X + 2.0#
        dpP0.Y = FArmDepth.Y
        gsPieceName = "Front/Back"
        Call DrawStyleText(dpP0, 100)

        ' Draw and label the shoulder straps
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        ' Strap length is gdFArmTop + gdBArmTop + 3, so those globals must already be set. With 4
        ' and 5, the strap is 12 long with its midpoint at 6.
        dpP1.X = gdFArmTop + gdBArmTop + 3.0#
        dpP1.Y = 0.0#
        Call AddLineBP(dpP0, dpP1)
        Call FilledCircleMarking(dpP0)

        Call FilledRectangleMarking(dpP1)
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = 0.0#
        dpP1.Y = udtSetting.StrapWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = gdFArmTop + gdBArmTop + 3.0#
        dpP0.Y = 0.0#
        dpP1.X = gdFArmTop + gdBArmTop + 3.0#
        dpP1.Y = udtSetting.StrapWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0#
        dpP0.Y = udtSetting.StrapWidth
        dpP1.X = (gdFArmTop + gdBArmTop + 3.0#) / 2.0#
        dpP1.Y = udtSetting.StrapWidth - 0.375
        dpP2.X = gdFArmTop + gdBArmTop + 3.0#
        dpP2.Y = udtSetting.StrapWidth
        ' The strap's upper edge arcs 0.375 down at its middle. Each strap mark matches one on the
        ' body: filled circle at the back strap point, filled rectangle at the front strap point,
        ' circle at ArmscyeBack and rectangle at ArmscyeTop.
        Call AddArcBP(dpP0, dpP1, dpP2)
        Call FilledRectangleMarking(dpP1)

        Call CircleMarking(dpP0)
        Call RectangleMarking(dpP2)
        dpP0.X = dpP1.X
        dpP0.Y = udtSetting.StrapWidth / 2.0#
        gsPieceName = "Shoulder Strap"
        Call DrawText(dpP0, 101)

        ' Both layers get seams under the same condition as the other routines.
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, True)

        ' Create the back facing piece
        gdFacingWidth = BChest * 2.0#
        gdFacingLength = 1
        gsPieceName = "Back Binding"
        Call GeneralFacing(True, False)

        ' Draw the sleeve
        Call ChemiseSleeve()

        ' Separate the pieces
        dpP0.X = 0.0#
        ' The strap moves up 20; layer 129 moves 2.5 back-chest widths left; layer 119 moves 10
        ' past the front edge.
        dpP0.Y = 20.0#
        Call SeparatePieces(101, dpP0)
        dpP0.X = -(BChest * 2.5)
        dpP0.Y = 20.0#
        Call SeparatePieces(129, dpP0)
        dpP0.X = FNeckPt.X + 10.0#
        dpP0.Y = 0.0#
        Call SeparatePieces(119, dpP0)

    End Sub

End Module
