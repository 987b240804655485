' Drafts full-width front and back colour-block bodice pieces by computing the left half of each
' from body measurements and style settings, then drawing a mirrored right half with the same
' helpers. Each routine gathers measurements and computes the left-side points. A side-points
' routine then fills the R-prefixed right-side copies, and the routine draws both outlines and
' joins them at the hem. Points, the giFBodySide and giBBodySide flags, and results such as
' gdFSideseamLength are module-level state shared between these routines, so the front must be
' drafted before the back, which reads the front side seam length. The front mirrors across x = 0
' and the back across its centre back at x = -gdBodyWidth.
Partial Module modColorBlocks

    'hold front sidehem, midhip and sideip points

    Friend Sub ColorBlocksBothSidesFront()
        Try
            ' Selects the left half for the first drawing pass; it is switched to 1 before the
            ' mirrored pass below.
            giFBodySide = 0

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetCfNeckPoint(CfNeckPt)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' Initial arm depth is two thirds of the Cf measurement, e.g. Cf 15 gives 10.
            Depth = (udtMeas.Cf / 3) * 2

            Select Case udtStyle.FDarts
                Case 0
                    ' Without darts the depth is lowered by the back waist excess: Cf 15 and Cb 16
                    ' give Depth 10, CbWaist 10 + 1 - 8 = 3, and a new Depth of 10 - 2.625 =
                    ' 7.375.
                    CbWaist = Depth + 1 - (udtMeas.Cb / 2)
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0
                    dpP0.X = -FChest : dpP0.Y = Depth
                    dpP1.X = -FHip : dpP1.Y = FrontFinLength
                    ' Arm depth is found from the line running from the chest point at that depth
                    ' toward the hip at hem length, using the Armdrop setting, and is then raised
                    ' by half a unit.
                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5
                Case Else
                    ' With darts, the side bust dart supplies the arm depth and the dart angle at
                    ' the upper dart point, and the arm depth is raised by twice the bust
                    ' adjustment.
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            End Select

            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)

            ' The neckline call leaves its neck and shoulder points in globals, so these reads
            ' must follow it.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            ' Must run after the armhole and upper-dart calculations, because it mirrors their
            ' output points into the right-side copies.
            CalculateFrontRightSidePoints()

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, _
                        SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            End Select

            ' A swept hem or straight waist fit gives a straight side below the waist; otherwise
            ' the hip curve runs through the mid-hip point and a line finishes at the hem.
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(FSideWaist, FSideHem)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, FSideHem)
            End If

            ' The second pass draws the right half with the mirrored points, on the same layer and
            ' colour.
            giFBodySide = 1

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, RArmscyeTop, RArmscyeBottom, _
                        RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
            End Select
            DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(RFSideWaist, RFSideHem)
            Else
                AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
                AddLineBP(RFSideHip, RFSideHem)
            End If

            ' Joins the two side hems across centre front, curving through CfHem for a swept hem.
            Select Case udtStyle.HemlineSweep
                Case 2
                    AddArcBP(FSideHem, CfHem, RFSideHem)
                Case Else
                    AddLineBP(FSideHem, RFSideHem)
            End Select

            dpP0.X = -3 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub ColorBlocksBothSidesBack()
        Try
            giBBodySide = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Depth = (udtMeas.Cf / 3) * 2
            ' The back is laid out with centre back at x = -gdBodyWidth, so arm depth sits BChest
            ' in from it; e.g. width 30 and BChest 9 give -21. The side waist sits 0.75 inside the
            ' hip width.
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0

            DrawNecklineBack(BackFinLength, 104, colUBack)
            GetLayer(iLayerNum, colLayerColor, 2)

            ' Reads gdFSideseamLength, which only the front routine sets, so the front must be
            ' drafted first.
            CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

            BNeckPt.X = gdpBNeckPt.X
            BNeckPt.Y = gdpBNeckPt.Y

            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            DrawBackShoulderLine(BNeckPt, ShoulderPt)

            CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Needs the armhole points from CalcBackArmhole, so it must follow that call; it also
            ' sets the hip and hem points used by the side seam below.
            CalculateBackLeftSidePoints()  'leftside pts get calc'ed here
            DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

            ' The side waist gets a diamond notch in every case except a swept hem with straight
            ' waist fit.
            Select Case udtStyle.HemlineSweep
                Case 2
                    Select Case udtStyle.WaistFit
                        Case 2
                            AddLineBP(BArmDepth, BSideHem)
                        Case Else
                            AddLineBP(BArmDepth, BSideWaist)
                            AddLineBP(BSideWaist, BSideHem)
                            DrawDiamondMarking(BSideWaist)

                    End Select
                Case Else
                    Select Case udtStyle.WaistFit
                        Case 2
                            AddLineBP(BArmDepth, BSideHem)
                            DrawDiamondMarking(BSideWaist)
                        Case Else
                            AddLineBP(BArmDepth, BSideWaist)
                            AddArcBP(BSideWaist, BMidHip, BSideHip)
                            AddLineBP(BSideHip, BSideHem)
                            DrawDiamondMarking(BSideWaist)
                    End Select
            End Select

            Select Case udtStyle.HemlineSweep
                Case 2
                    ' A swept hem arcs from centre back through a point 0.25 toward this side; the
                    ' right half below offsets 0.25 the other way.
                    dpP0.X = CbHem.X + 0.25 : dpP0.Y = CbHem.Y
                    AddArcBP(CbHem, dpP0, BSideHem)

                Case Else
                    AddLineBP(BSideHem, CbHem)
            End Select
            ' The right half is drawn on layer 105 with the mirrored points.
            giBBodySide = 1

            DrawNecklineBack(BackFinLength, 105, colUSBack)
            GetLayer(iLayerNum, colLayerColor, 8)

            DrawLeftBackShoulderLine(RNeckPt, RShoulderPt)
            DrawBackArmhole(RNeckPt, RShoulderPt, BChest, RBArmDepth, RUarmMid, RArmscyeTop, RLArmMid)

            Select Case udtStyle.HemlineSweep
                Case 2
                    Select Case udtStyle.WaistFit
                        Case 2
                            AddLineBP(RBArmDepth, RBSideHem)
                        Case Else
                            AddLineBP(RBArmDepth, RBSideWaist)
                            AddLineBP(RBSideWaist, RBSideHem)
                            DrawDiamondMarking(RBSideWaist)

                    End Select
                Case Else
                    Select Case udtStyle.WaistFit
                        Case 2
                            AddLineBP(RBArmDepth, RBSideHem)
                            DrawDiamondMarking(RBSideWaist)
                        Case Else
                            AddLineBP(RBArmDepth, RBSideWaist)
                            AddArcBP(RBSideWaist, RBMidHip, RBSideHip)
                            AddLineBP(RBSideHip, RBSideHem)
                            DrawDiamondMarking(RBSideWaist)
                    End Select
            End Select

            Select Case udtStyle.HemlineSweep
                Case 2
                    dpP0.X = CbHem.X - 0.25 : dpP0.Y = CbHem.Y
                    AddArcBP(CbHem, dpP0, RBSideHem)

                Case Else
                    AddLineBP(RBSideHem, CbHem)
            End Select
            dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = Depth + 2
            gsPieceName = "Left Back"
            dpP0.X = -(gdBodyWidth + 3) : dpP0.Y = Depth + 2
            gsPieceName = "Right Back"
            GetSeparatePiecesBackOffset(dpP0)

            ' The layer 104 piece is placed at dpP0 as it stands after
            ' GetSeparatePiecesBackOffset, and that X is kept in gdBackXOffset; the layer 105
            ' piece goes 5 units further left.
            SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
            dpP0.X = dpP0.X - 5
            SeparatePieces(105, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Completes the front left side below the arm, then mirrors the left points across x = 0 by
    ''' negating X.
    ''' </summary>
    Private Sub CalculateFrontRightSidePoints()
        Dim dLNeckHemLen As Double = 0
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.FDarts
                    Case 1, 2
                        ' Straight waist fit drops the side vertically from the dart bottom when
                        ' there is a side dart (FDarts 1 or 2), otherwise from the arm depth.
                        FSideWaist.X = SideBottom.X
                    Case Else
                        FSideWaist.X = FArmDepth.X
                End Select
                FSideHip.X = FSideWaist.X
            Case Else
                ' Shaped fit sets the waist 0.75 inside the hip, e.g. FHip 10 gives -9.25 against
                ' a hip at -10.
                FSideWaist.X = -(FHip - 0.75)
                FSideHip.X = -FHip
        End Select

        FSideHip.Y = -udtSetting.HipDepth
        ' The mid-hip control point sits 0.25 above the side hip.
        FMidHip.X = FSideHip.X : FMidHip.Y = FSideHip.Y + 0.25
        FSideHem.X = FSideHip.X : FSideHem.Y = FrontFinLength
        CfHem.X = CfNeckPt.X : CfHem.Y = FrontFinLength

        Select Case udtStyle.HemlineSweep
            Case 2
                Select Case udtStyle.WaistFit
                    Case 2
                        ' A swept hem keeps the seam length. The waist-to-hem length is measured,
                        ' the hem is pushed out by HemFlare, and Locate is given that length along
                        ' the new direction; e.g. a 20-unit seam with flare 2 aims at -FHip - 2.
                        dLNeckHemLen = LINELENGTH(FSideWaist, FSideHem)
                    Case Else
                        dLNeckHemLen = LENGTHOFARC(FSideWaist, FMidHip, FSideHip) + LINELENGTH(FSideHip, FSideHem)

                End Select
                FSideHem.X = FSideHip.X - udtSetting.HemFlare
                Locate(FSideWaist, FSideHem, dLNeckHemLen, FSideHem)
        End Select

        Select Case udtStyle.FDarts
            Case 1, 2
                ' Side darts split the seam, so its length is the sum of the two segments on
                ' either side of the dart gap; the back reads this value.
                gdFSideseamLength = LINELENGTH(FArmDepth, SideTop) + LINELENGTH(SideBottom, FSideWaist)
            Case Else
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End Select

        RNeckPt.X = -(NeckPt.X) : RNeckPt.Y = NeckPt.Y
        RShoulderPt.X = -ShoulderPt.X : RShoulderPt.Y = ShoulderPt.Y
        RArmscyeTop.X = -ArmscyeTop.X : RArmscyeTop.Y = ArmscyeTop.Y
        RArmscyeBottom.X = -ArmscyeBottom.X : RArmscyeBottom.Y = ArmscyeBottom.Y
        RFArmDepth.X = -FArmDepth.X : RFArmDepth.Y = FArmDepth.Y
        RFSideWaist.X = -FSideWaist.X : RFSideWaist.Y = FSideWaist.Y
        RFUDartPoint.X = -FUDartPoint.X : RFUDartPoint.Y = FUDartPoint.Y
        RUarmMid.X = -UarmMid.X : RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -LArmMid.X : RLArmMid.Y = LArmMid.Y
        RSideTop.X = -SideTop.X : RSideTop.Y = SideTop.Y
        RSideBottom.X = -SideBottom.X : RSideBottom.Y = SideBottom.Y
        RSideDartCenter.X = -SideDartCenter.X : RSideDartCenter.Y = SideDartCenter.Y
        RSideDartPt.X = -SideDartPt.X : RSideDartPt.Y = SideDartPt.Y
        RShoulderLeft.X = -ShoulderLeft.X : RShoulderLeft.Y = ShoulderLeft.Y
        RShoulderRight.X = -ShoulderRight.X : RShoulderRight.Y = ShoulderRight.Y

        Select Case udtStyle.ArmholeType
            Case 10
                ' This changes LArmMid after RLArmMid was mirrored above, so the right copy keeps
                ' the earlier value.
                LArmMid.X = -(ShoulderPt.X) + 1
                LArmMid.Y = LArmMid.Y
        End Select

        '&&&&&&&&&&& Right Side

        Select Case udtStyle.WaistFit
            Case 2
                RFSideHip.X = RFSideWaist.X
            Case Else
                ' Positive FHip mirrors the left hip at -FHip.
                RFSideHip.X = FHip
        End Select

        RFSideHip.Y = FSideHip.Y
        RFMidHip.X = RFSideHip.X : RFMidHip.Y = RFSideHip.Y + 0.25
        ' Taking Abs of the left hem X mirrors it, since that X is negative for positive hip
        ' widths.
        RFSideHem.X = Math.Abs(FSideHem.X) : RFSideHem.Y = FSideHem.Y

    End Sub
    ''' <summary>
    ''' Builds the back left side below the arm and mirrors it about centre back at x =
    ''' -gdBodyWidth.
    ''' </summary>
    Private Sub CalculateBackLeftSidePoints()
        Dim dBackLen As Double = 0
        Dim b, c, d, e, n, f2, g As Double

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth

        BMidHip.X = BSideHip.X : BMidHip.Y = BSideHip.Y + 0.25

        CbHem.X = -gdBodyWidth : CbHem.Y = BackFinLength
        BSideHem.X = -(gdBodyWidth - BHip) : BSideHem.Y = BackFinLength

        ' Left points are saved to globals before the flare and waist-fit changes below, so
        ' gdpLBSideWaist keeps the shaped waist X.
        gdpLBNeckPt.X = BNeckPt.X : gdpLBNeckPt.Y = BNeckPt.Y
        gdpLBShoulderPt.X = ShoulderPt.X : gdpLBShoulderPt.Y = ShoulderPt.Y
        gdpLBArmDepth.X = BArmDepth.X : gdpLBArmDepth.Y = BArmDepth.Y
        gdpLBSideWaist.X = BSideWaist.X : gdpLBSideWaist.Y = BSideWaist.Y

        Select Case udtStyle.HemlineSweep
            Case 2
                ' A swept hem uses the same length-keeping relocation as the front, with the hem
                ' flared outward by HemFlare.
                dBackLen = LENGTHOFARC(BSideWaist, BMidHip, BSideHip) + LINELENGTH(BSideHip, BSideHem)
                BSideHem.X = -(gdBodyWidth - BHip - udtSetting.HemFlare)
                Locate(BSideWaist, BSideHem, dBackLen, BSideHem)
        End Select
        '&&&&&&&&&&&& Right Side
        'now that all other points are calced, then calc right pts
        b = gdBodyWidth - Math.Abs(BNeckPt.X)
        ' These letters hold each point's distance from centre back, assuming X at or left of 0;
        ' each right point is placed that far beyond centre back, e.g. width 30 and BNeckPt.X -27
        ' give b 3 and RNeckPt.X -33.
        c = gdBodyWidth - Math.Abs(ShoulderPt.X)

        d = gdBodyWidth - Math.Abs(ArmscyeTop.X)
        e = gdBodyWidth - Math.Abs(UarmMid.X)
        n = gdBodyWidth - Math.Abs(LArmMid.X)
        f2 = gdBodyWidth - Math.Abs(BSideWaist.X)
        ' g is stored negated, so -(gdBodyWidth - g) still lands the hem that far past centre
        ' back: BSideHem.X -19 with width 30 gives g -11 and -41.
        g = -(gdBodyWidth - Math.Abs(BSideHem.X))

        RNeckPt.X = -(gdBodyWidth + b) : RNeckPt.Y = BNeckPt.Y
        RShoulderPt.X = -(gdBodyWidth + c) : RShoulderPt.Y = ShoulderPt.Y

        ' The right arm depth is placed BChest beyond centre back directly, not mirrored from
        ' BArmDepth.
        RBArmDepth.X = -(gdBodyWidth + BChest) : RBArmDepth.Y = BArmDepth.Y

        Select Case udtStyle.WaistFit
            Case 2
                ' Straight waist fit moves both side waists to their arm-depth X; this happens
                ' after the swept-hem length was measured with the shaped waist.
                BSideWaist.X = BArmDepth.X
                RBSideWaist.X = RBArmDepth.X
            Case Else
                RBSideWaist.X = -(gdBodyWidth + f2)
        End Select
        RBSideWaist.Y = BSideWaist.Y
        RBSideHip.X = -(gdBodyWidth + BHip) : RBSideHip.Y = BSideHip.Y
        RBMidHip.X = RBSideHip.X : RBMidHip.Y = RBSideHip.Y + 0.25
        RBSideHem.X = -(gdBodyWidth - g) : RBSideHem.Y = BSideHem.Y

        RArmscyeTop.X = -(gdBodyWidth + d) : RArmscyeTop.Y = ArmscyeTop.Y
        RUarmMid.X = -(gdBodyWidth + e) : RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -(gdBodyWidth + n) : RLArmMid.Y = LArmMid.Y

    End Sub

End Module
