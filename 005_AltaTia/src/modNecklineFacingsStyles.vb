' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modNecklineFacingsStyles

    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private LegLength As Double
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private FChest As Double
    Private BChest As Double
    Private HemAllowance As Double
    Private CfHem As Point2d
    Private CfNeckPt As Point2d
    Private FExtension As Double
    Private lReturnVal As Long
    Private colLayerColor As System.Drawing.Color
    Private FLDartPoint As Point2d
    Private BArmDepth As Point2d
    Private BUDartPoint As Point2d
    Private BExtension As Double
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UArmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private BWDart As Double
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private Int1 As Point2d
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private iLayerNum As Integer
    Private BustAdj As Double
    Private FArmDepth As Point2d
    Private BWaist As Double
    Private dFacingWidth As Double
    Private MidShlth As Point2d
    Private XOffset As Double
    Private RMidSidePt As Point2d
    Private RFSideWaist As Point2d
    Private ContourDist As Double
    Private RDartPt As Point2d
    Private LDartPt As Point2d
    Private TopNt As Point2d
    Private BotNt As Point2d
    Private FSideLength As Double
    Private CenterContourAngle As Double
    Private TopLDart As Point2d
    Private TopRDart As Point2d
    Private BotLDart As Point2d
    Private BotRDart As Point2d
    Private TopBod As Point2d
    Private RContour As Point2d
    Private LContour As Point2d
    Private BLContour As Point2d
    Private BRContour As Point2d
    Private CTContour As Point2d
    Private CBContour As Point2d
    Private LNeckPt As Point2d ' for backneckline adj

    '***************************************************************
    'Sundress Front Facing(rev 13)
    '***************************************************************
    Friend Sub SundressSheathFacingFront()
        '10/23/06
        '::: create the bust cup adjustment
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' This method has no Try block. An exception here or in SundressSheathFacingBack goes
        ' straight to the caller.
        BustCupAdjustment(BustAdj)
        '::: Chest waist hip measurements
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3 * 2
        ' The front chest is narrowed by 0.5 before the arm depth point is set. For FChest 9,
        ' FArmDepth.X becomes -8.5.
        FChest = FChest - 0.5

        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        CfNeckPt.X = 0
        CfNeckPt.Y = Depth + 1

        CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

        ' This writes to the shared udtStyle. Any neckline other than 3 or 22 stays set to 3 for
        ' every later reader, not only for this facing.
        If (udtStyle.FNeckline <> 3) Then
            If (udtStyle.FNeckline <> 22) Then
                udtStyle.FNeckline = 3 ' v neck
            End If
        End If

        ' Closures 0 and 5 stop the facing one facing width below arm depth. Every other closure
        ' runs the facing to the finished length, which is negative because the hem is below the
        ' waist. Example: FArmDepth.Y 10 and FacingWidth 2.5 give 7.5.
        Select Case udtStyle.UClosure
            Case 0, 5
                FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
            Case Else
                FrontFinLength = -udtSetting.FinLength
        End Select

        GetExtensions(FExtension, BExtension)

        DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 129, colFacingFront)

        GetLayer(iLayerNum, colLayerColor, 13)

        Select Case udtStyle.FNeckline
            Case 22 ' off shoulder
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                AddArcBP(CfNeckPt, dpP1, FArmDepth)
            Case 3 ' v neck
                dpP1.X = FUDartPoint.X - 1
                dpP1.Y = Depth + 3
                AddLineBP(CfNeckPt, dpP1)
                dpP1.X = FUDartPoint.X - 1
                dpP1.Y = Depth + 3
                ' The v neck resets FArmDepth to the plain measurement point, discarding what
                ' CalcSheathSideBustDart left in it. The off-shoulder case keeps that value.
                FArmDepth.X = -FChest
                FArmDepth.Y = Depth
                AddLineBP(dpP1, FArmDepth)
        End Select

        FSideWaist.X = FArmDepth.X
        FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(FArmDepth, FSideWaist)
        Select Case udtStyle.UClosure
            Case 0, 5
                dpP1.X = 0
                dpP1.Y = FSideWaist.Y
                AddLineBP(FSideWaist, dpP1)
            ' For other closures a strip FacingWidth wide runs down the center front from the
            ' facing bottom to FrontFinLength and is closed across the hem.
            Case Else
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FArmDepth.Y - udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FSideWaist.Y
                AddLineBP(FSideWaist, dpP1)

                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
        End Select


        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

        ' The back is drawn and separated before the front label is placed.
        SundressSheathFacingBack()

        '::: label the block
        dpP0.X = -4
        dpP0.Y = Depth - 1
        gsPieceName = "Facing Front"
        DrawText(dpP0, 129)
    End Sub

    '***************************************************************
    'NECKLINE AND FRONT FACING
    'Note: the front facings are redrawn unnecessarily , but neck
    'and shoulder points are needed for new cf or alternate shoulder ties /necklines
    '***************************************************************
    Friend Sub HalterSheathFacingFront() '(last rev 13)
        ' Draws the halter front facing and then calls SundressSheathFacingBack, so the halter and
        ' sundress share one back facing.
        Dim FacingSideWaist As Point2d
        Try
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            '::: create the bust cup adjustment
            BustCupAdjustment(BustAdj)
            '::: Chest waist hip measurements
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            '********************************************************************************
            Depth = udtMeas.Cf / 3 * 2
            ' The arm depth point is moved 0.5 toward the side waist and then 0.5 toward the
            ' center front.
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5
            '********************************************************************************
            Select Case udtStyle.UClosure
                Case 0, 5
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    FrontFinLength = -udtSetting.FinLength
            End Select
            '******************************************************************************************************************************************************************************************************************
            'DRESS

            DrawNecklineFront(FrontFinLength, HemAllowance, 129, colFacingFront)
            '********************************************************************************
            GetLayer(iLayerNum, colLayerColor, 13)

            '**********************************
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The strap facing edge is 1.5 long, measured from the neck point toward the shoulder
            ' point.
            Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
            AddLineBP(NeckPt, ShoulderPt)

            '******************************STRAPS**********

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.1
            AddArcBP(FArmDepth, dpP1, ShoulderPt)

            FacingSideWaist.X = FArmDepth.X
            FacingSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth

            ' When the front neck point, Cf - FNeckDepth, falls below the facing bottom, the
            ' facing is lengthened by half the neck depth. Example: Cf 15, FNeckDepth 8,
            ' FArmDepth.Y 10, FacingWidth 2.5. Then 7 < 7.5, so the Y becomes 10 - 2.5 - 4 = 3.5.
            If (udtMeas.Cf - udtSetting.FNeckDepth < FacingSideWaist.Y) Then
                FacingSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth -
                    udtSetting.FNeckDepth / 2
            End If

            Select Case udtStyle.UClosure
                Case 0, 5
                    AddLineBP(FArmDepth, FacingSideWaist)
                    dpP1.X = 0
                    dpP1.Y = FacingSideWaist.Y
                    AddLineBP(FacingSideWaist, dpP1)
                Case Else

                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FacingSideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FacingSideWaist.Y
                    AddLineBP(FacingSideWaist, dpP1)

                    AddLineBP(FArmDepth, FacingSideWaist)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)


            End Select
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            SundressSheathFacingBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '***************************************************************
    'TIE TOP front facing NOT FITTED
    '***************************************************************
    Friend Sub TieTopFacingFront()
        ' Draws the tie top front facing. The neckline, a tie band above the armscye notch, and
        ' the side and center front edges are all set from CfNeckPt and ArmscyeTop, then
        ' TieTopFacingBack is called.
        Dim CaTd As Double
        ' This local hides the module ShoulderPt, so this method leaves the shared shoulder point
        ' as it found it.
        Dim ShoulderPt As Point2d
        Try
            GetLayer(iLayerNum, colLayerColor, 13)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                      SideBackFinLength, HemAllowance)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            CalcNeckline()
            CalcNeckShoulderPoints()

            Depth = udtMeas.Cf / 3 * 2

            CaTd = Depth + 1 - udtMeas.Cb / 2

            ' This again reduces to Cb/2 - 0.625; for Cb = 16 Depth becomes 7.375 regardless of
            ' Cf.
            Depth = Depth - (CaTd - 0.375)


            '::: centre front neckpoint
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = 0
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If
            FSideWaist.Y = 0
            FArmDepth.Y = FArmDepth.Y + 0.5

            '******************************************************************************************************************************************************************************************************************
            'DRESS

            'the neck and front shoulder point
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'the armscye notch
            ArmscyeTop.X = ShoulderPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel -
                udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            CfNeckPt.X = 0
            ' CfNeckPt sits 2 below the armscye notch height. Both DrawAlternateCenterFront and
            ' the neckline arc start from it.
            CfNeckPt.Y = ArmscyeTop.Y - 2
            Select Case udtStyle.UClosure
                Case 0, 5
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    FrontFinLength = -udtSetting.FinLength
            End Select
            '******************************************************************************************************************************************************************************************************************
            'DRESS/SHEATH

            GetExtensions(FExtension, BExtension)

            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 129, colFacingFront)
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = ArmscyeTop.X + 2
            dpP2.Y = ArmscyeTop.Y
            AddArcBP(CfNeckPt, dpP1, dpP2)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' These three lines close a band 2 wide and 10 tall above the armscye notch, on the
            ' center front side. The neckline arc above ends at its inner corner, ArmscyeTop.X +
            ' 2.
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = ArmscyeTop.X + 2
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)

            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(ArmscyeTop, dpP1)

            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y + 10
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)

            Select Case udtStyle.HemlineSweep

                ' A princess sweep with WaistFit 3 drops straight down from FArmDepth. Every other
                ' case goes one facing width along the line toward FSideWaist.
                Case 2 'princess
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
                    Else
                        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
                    End If

                Case Else

                    Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)

            End Select
            AddLineBP(FArmDepth, FSideWaist)

            Select Case udtStyle.UClosure
                Case 0, 5
                    dpP1.X = 0
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                Case Else

                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FSideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)

                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
            End Select

            '******************************************************************************************************************************************************************************************************************
            'NEXT STEP: Label the block

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

            TieTopFacingBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    '*******************************************************************************
    Friend Sub SundressSheathFacingBack()
        ' This local hides the module field of the same name. The module FSideWaist set by the
        ' front method stays unchanged, and here the local holds the center back point at arm
        ' depth height.
        Dim FSideWaist As Point2d
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2
        '******************************************************************************************************************************************************************************************************************
        'BACK
        '******************************************************************************************************************************************************************************************************************
        dpP0.X = -(gdBodyWidth - (BChest - 0.5))
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - (BHip - 0.75))
        dpP1.Y = 0
        ' gdFSideseamLength is set neither here nor in SundressSheathFacingFront. Its value comes
        ' from the last step that set it, and it fixes how far BArmDepth sits from the side waist.
        Locate(dpP1, dpP0, gdFSideseamLength, BArmDepth)

        '::: center back point
        FSideWaist.X = -gdBodyWidth
        FSideWaist.Y = BArmDepth.Y

        Select Case udtStyle.BClosure

            Case 3
                BackFinLength = -udtSetting.FinLength
            Case Else
                ' Without closure 3 the back facing stops one facing width below the back arm
                ' depth, matching the front rule for closures 0 and 5.
                BackFinLength = FSideWaist.Y - udtSetting.FacingWidth
        End Select

        HemAllowance = udtSetting.SeamAll

        GetExtensions(FExtension, BExtension)

        DrawAlternateCenterBack(FSideWaist, BackFinLength, HemAllowance, BExtension, 139, colFacingBack)

        GetLayer(iLayerNum, colLayerColor, 15)
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(BArmDepth, BSideWaist)

        Select Case udtStyle.BClosure

            Case 3
                dpP1.X = -gdBodyWidth
                dpP1.Y = BArmDepth.Y
                AddLineBP(BArmDepth, dpP1)
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)

                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)

            Case Else

                dpP1.X = -gdBodyWidth
                dpP1.Y = BArmDepth.Y
                AddLineBP(BArmDepth, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = FSideWaist.Y - udtSetting.FacingWidth
                dpP1.X = BSideWaist.X
                dpP1.Y = FSideWaist.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
        End Select
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)
        ' gdBackXOffset takes dpP0.X after SeparatePieces returns, so it holds whatever offset
        ' that call leaves in dpP0.
        gdBackXOffset = dpP0.X
    End Sub

    Friend Sub TieTopFacingBack()
        ' Draws the tie top back facing as the mirror of the front. It has no handler, so
        ' exceptions reach TieTopFacingFront's handler.
        Dim CfNeckPt As Point2d
        Dim TmpBShldPt As Point2d
        Dim FFacingWidth As Double
        giBBodySide = 0
        GetLayer(iLayerNum, colLayerColor, 15)

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                  SideBackFinLength, HemAllowance)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)
        '::: get width to first gather or pleat

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' WaistFit 3 keeps the side seam vertical below the arm depth point. Other fits take it in
        ' to BHip - 0.75 from the center back.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        End If
        BSideWaist.Y = 0

        TmpBShldPt.X = gdpBShldPt.X
        TmpBShldPt.Y = gdpBShldPt.Y

        '::: get the top points
        ArmscyeTop.X = TmpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ' The notch height is halfway between shoulder height and back arm depth, plus
        ' BChestLevel. With shoulder Y 16 and BArmDepth.Y 8 it is 12 + BChestLevel.
        ArmscyeTop.Y = TmpBShldPt.Y - (TmpBShldPt.Y - BArmDepth.Y) / 2 +
             udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25


        CfNeckPt.X = -gdBodyWidth
        CfNeckPt.Y = ArmscyeTop.Y - 2

        ' For closures other than 3, FFacingWidth = CfNeckPt.Y - BackFinLength works out to
        ' BArmDepth.Y - FacingWidth. That is an absolute Y for the facing bottom, not a width, and
        ' BackFinLength becomes the facing depth at center back. Example: CfNeckPt.Y 10,
        ' BArmDepth.Y 8, FacingWidth 2.5 give BackFinLength 4.5 and FFacingWidth 5.5. For closure
        ' 3 both hold the negative finished length.
        Select Case udtStyle.BClosure
            Case 3
                BackFinLength = -udtSetting.FinLength
                FFacingWidth = BackFinLength
            Case Else
                BackFinLength = CfNeckPt.Y - (BArmDepth.Y -
                    udtSetting.FacingWidth)
                FFacingWidth = CfNeckPt.Y - BackFinLength
        End Select
        HemAllowance = udtSetting.SeamAll

        '******************************************************************************************************************************************************************************************************************
        'DRESS/SHEATH
        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterBack(CfNeckPt, FFacingWidth, HemAllowance, BExtension, 139,
                                    colFacingBack)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CfNeckPt.Y
        dpP2.X = ArmscyeTop.X - 2
        dpP2.Y = ArmscyeTop.Y
        AddArcBP(CfNeckPt, dpP1, dpP2)
        '::: draw the armscye
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        ' The back tab runs 2 toward the center back and 10 up from the notch, the mirror of the
        ' front tab at ArmscyeTop.X + 2.
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - 2
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(ArmscyeTop, dpP1)

        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y + 10
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)

        Select Case udtStyle.WaistFit
            Case 1 'fitted, shaped
                Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth,
                    BSideWaist)
                Select Case udtStyle.BClosure
                    Case 0, 1 ' straight edge, zipper
                        ' By the algebra above this equals BArmDepth.Y - FacingWidth (5.5 in that
                        ' example), so with straight edge and zipper closures the side ends level
                        ' with the center back facing bottom. For zipper, the shaped fit has
                        ' already placed BSideWaist one facing width along the side seam.
                        BSideWaist.Y = CfNeckPt.Y - BackFinLength
                End Select
            Case 3 'princess
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
                Select Case udtStyle.BClosure
                    Case 0, 1 ' straight edge, zipper
                        BSideWaist.Y = CfNeckPt.Y - BackFinLength
                End Select
        End Select

        AddLineBP(BArmDepth, BSideWaist)

        Select Case udtStyle.BClosure
            Case 3
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)

                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
        End Select

        '******************************************************************************************************************************************************************************************************************
        'NEXT STEP: Label the block
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Facing Back"
        DrawText(dpP0, 139)
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        dpP0.X = -4
        dpP0.Y = 0

        SeparatePieces(139, dpP0)

    End Sub

End Module
