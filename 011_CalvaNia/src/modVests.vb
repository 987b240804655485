''' <summary>
''' Drafts the pattern pieces for three vest styles (classic, bolero and pinafore back), plus lining
''' and facing for the classic vest, as lines, arcs and darts on numbered CAD layers. Each piece is
''' built from udtMeas and udtSetting values and from neck and shoulder points left in globals by
''' the neckline routines. The front routine of each style calls its back routine, and the order
''' matters: the front writes gdpFArmDepth.Y, gdFShLth and the side-seam length, and the back reads
''' them so both armholes and shoulders match. Every routine shares the module-level points and
''' scratch points dpP0 and dpP1, so a value set in one routine may still be in use in the next.
''' Waist sits at Y = 0 and the hem at FinLength below it; the front's centre line is X = 0, and
''' back pieces are measured from X = -gdBodyWidth.
''' </summary>
Module modVests
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim lReturnVal As Long

    Dim CbWaist As Double
    Dim BArmDepth As Point2d
    Dim DartPt As Point2d
    Dim NeckPt As Point2d
    Dim BNeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim UarmMid As Point2d
    Dim LArmMid As Point2d
    Dim ArmscyeTop As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim BSideWaist As Point2d
    Dim FChest As Double
    Dim BChest As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim FinLength As Double
    Dim FLDartPoint As Point2d
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim FArmDepth As Point2d
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim WDartLength As Double

    Dim HemAllowance As Double
    Dim BWDart As Double
    Dim CfHem As Point2d
    Dim CbHem As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d

    Friend Sub ClassicVestFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, dpP0)

            ' The sign flip puts the hem below the waist. For example, a FinLength setting of 4
            ' gives -4, and WDartLength becomes -4.9.
            FinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.SeamAll
            WDartLength = FinLength - 1.0 + 0.1

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' For example, Cf = 15 and Cb = 16 give Depth = 10 and CbWaist = 10 + 1 - 8 = 3, so
            ' the chest point below sits at Y = 7.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2

            ' Each of the two front darts takes half of the hip-to-waist difference beyond 0.75.
            ' For example, FHip 10 and FWaist 7.25 give (10 - 0.75 - 7.25) / 2 = 1.0, so the legs
            ' sit 0.5 either side of FUDartPoint.X.
            FWDart = (FHip - 0.75 - FWaist) / 2
            dpP0.X = -FChest
            dpP0.Y = Depth - CbWaist

            dpP1.X = -FHip
            dpP1.Y = FinLength
            ' The arm-depth point comes from the chest point, the hip point at the hem and
            ' Armdrop. Its Y is published in gdpFArmDepth so the back can reuse the same armhole
            ' depth.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            gdpFArmDepth.Y = FArmDepth.Y

            ' This call fills gdpFNeckPt and gdpFShldPt, so it must come before they are read
            ' below.
            DrawNecklineFront(0.0, FinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' For a positive shoulder length, the start point is raised 0.25 before the shoulder
            ' is set to its length. ShoulderPt is both input and output of Locate.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' This front shoulder length is kept globally. ClassicVestLiningBack and PinaforeBack
            ' use it to size the back shoulder.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' The armhole's chest point sits halfway between the shoulder and arm-depth heights,
            ' shifted by FChestLevel. For example, a shoulder at Y 14 and arm depth at Y 6 give 10
            ' + FChestLevel.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y

            CfHem.X = 0.0
            CfHem.Y = FinLength
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FinLength

            AddLineBP(NeckPt, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)

            dpP0.X = FUDartPoint.X + FWDart / 2
            dpP0.Y = 0
            DrawDartLeg(dpP0, FUDartPoint)

            dpP0.X = FUDartPoint.X - FWDart / 2
            dpP0.Y = 0
            DrawDartLeg(dpP0, FUDartPoint)

            ' The hem curve starts 2 below the hem at X = -0.5, which gives a point at the centre
            ' front. It bows through a point 0.25 along toward FSideHem, lifted 0.05, and ends at
            ' the side hem.
            dpP0.X = -0.5
            dpP0.Y = FinLength - 2
            dpP1.X = -0.5
            dpP1.Y = FinLength - 2
            Call Locate(dpP1, FSideHem, 0.25, dpP1)
            dpP1.Y = dpP1.Y + 0.05
            AddArcBP(dpP0, dpP1, FSideHem)

            ' The arc's three points in dpP0, dpP1 and FSideHem must be left untouched here,
            ' because FindArcInt intersects each vertical dart leg with that same arc. Int1 then
            ' becomes the leg's lower end on the hem.
            P0.X = FUDartPoint.X - FWDart / 2
            P0.Y = 0
            P1.X = FUDartPoint.X - FWDart / 2
            P1.Y = WDartLength - 0.25 - udtSetting.SeamAll
            FindArcInt(P0, P1, dpP0, dpP1, FSideHem, Int1, Int2, lReturnVal)
            DrawDartLeg(P0, Int1)

            P0.X = FUDartPoint.X + FWDart / 2
            P0.Y = 0
            P1.X = FUDartPoint.X + FWDart / 2
            P1.Y = WDartLength - 2
            FindArcInt(P0, P1, dpP0, dpP1, FSideHem, Int1, Int2, lReturnVal)
            DrawDartLeg(P0, Int1)

            ' The dart's centre line runs down from the dart point to the height where the
            ' right-hand leg met the hem.
            dpP1.X = FUDartPoint.X
            dpP1.Y = Int1.Y
            DrawDartLeg(FUDartPoint, dpP1)

            dpP1.X = FArmDepth.X + 0.15
            dpP1.Y = 0.5
            AddArcBP(FArmDepth, dpP1, FSideHem)

            ' This closes the front edge from the centre-front hem corner down to the tip where
            ' the hem curve starts.
            dpP1.X = -0.5
            dpP1.Y = FinLength - 2
            AddLineBP(CfHem, dpP1)

            dpP0.X = -4.0
            dpP0.Y = Depth
            ' The label is placed at the chest depth, 4 in from the centre front.
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0.0 Then
                Call AddSeams(100, colUFront, True)
            End If

            ' The back is chosen from the style text. Any other style gets no back piece.
            Select Case udtStyleText.UStyle
                Case "Pinafore Vest"
                    Call PinaforeBack(0.0)
                Case "Classic Vest"
                    Call ClassicVestBack()
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This routine relies on ClassicVestFront having already set gdpFArmDepth.Y, because the back
    ''' armhole is forced to that height below.
    ''' </summary>
    Friend Sub ClassicVestBack()
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        FinLength = -udtSetting.FinLength
        WDartLength = FinLength + 0.1

        Depth = udtMeas.Cf / 3 * 2
        CbWaist = Depth + 1 - udtMeas.Cb / 2

        ' Each back dart takes half of the hip-to-waist difference beyond 0.75, the same rule the
        ' front uses.
        BWDart = (BHip - 0.75 - BWaist) / 2

        ' The back neck and shoulder globals read below are filled by this call, before the layer
        ' is switched to 104.
        DrawNecklineBack(FinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' Back X values count from the centre back at -gdBodyWidth. For example, gdBodyWidth 20
        ' and BChest 9 put the side at X = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CbHem.X = -gdBodyWidth
        CbHem.Y = FinLength
        BSideHem.X = -(gdBodyWidth - BChest)
        BSideHem.Y = FinLength

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = FinLength
        Call Locate(BArmDepth, dpP1, udtSetting.Armdrop, BArmDepth)
        ' The X comes from the back's own Locate, but the Y is overwritten with the front arm
        ' depth so the side seams start level.
        BArmDepth.Y = gdpFArmDepth.Y

        ' The dart sits BTorsoDartPosition from the centre back, is BWDart wide and starts 0.5
        ' above the waist. For example, gdBodyWidth 20, position 4 and BWDart 1 give legs at -16
        ' and -15 and a dart point X of -15.5.
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = 0.5
        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - BWDart)
        WaistRightDart.Y = 0.5

        DartPt.X = WaistLeftDart.X + BWDart / 2
        DartPt.Y = Depth - udtSetting.UBDartLength

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeTop)
        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        dpP1.X = BSideHem.X - 0.15
        dpP1.Y = 0.5
        AddArcBP(BArmDepth, dpP1, BSideHem)

        AddLineBP(CbHem, BSideHem)

        ' Both legs rise to DartPt. Vertical lines from DartPt and from each waist leg end then
        ' run down to SeamAll below the hem line.
        DrawDartLeg(WaistRightDart, DartPt)
        dpP1.X = DartPt.X
        dpP1.Y = FinLength - udtSetting.SeamAll
        DrawDartLeg(DartPt, dpP1)

        DrawDartLeg(WaistLeftDart, DartPt)
        dpP1.X = WaistLeftDart.X
        dpP1.Y = FinLength - udtSetting.SeamAll
        DrawDartLeg(WaistLeftDart, dpP1)

        dpP1.X = WaistRightDart.X
        dpP1.Y = FinLength - udtSetting.SeamAll
        DrawDartLeg(WaistRightDart, dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(104, colUBack, True)

        ' The offset from GetSeparatePiecesBackOffset replaces the label point, and layer 104 is
        ' moved by it.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
    End Sub

    Friend Sub ClassicVestLiningFront()
        ' MP will be the shoulder midpoint where the facing and lining pieces meet.
        Dim MP As Point2d = New Point2d

        Try
            ' Layer 129 takes the facing, and from the layer switch further down, layer 177 takes
            ' the lining.
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            FinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.SeamAll
            WDartLength = FinLength - 1.0 + 0.1

            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2

            FWDart = (FHip - 0.75 - FWaist) / 2
            dpP0.X = -FChest
            dpP0.Y = Depth - CbWaist

            dpP1.X = -FHip
            dpP1.Y = FinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            gdpFArmDepth.Y = FArmDepth.Y

            ' This call supplies the gdpFNeckPt and gdpFShldPt read below.
            LiningNoDartNecklines(FinLength, FinLength)

            CfHem.X = 0.0
            CfHem.Y = FinLength
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FinLength

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            MP = LocateMid1(NeckPt, ShoulderPt)
            AddLineBP(NeckPt, MP)
            ' This line from the dart point to the shoulder midpoint is the seam between facing
            ' and lining. It is drawn here on the facing layer and again on the lining layer.
            AddLineBP(FUDartPoint, MP)

            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0.0

            AddLineBP(WaistRightDart, FUDartPoint)

            ' These are the same hem-arc points as the outer front, rebuilt so FindArcInt can find
            ' where the facing's dart leg meets the hem.
            dpP0.X = -0.5
            dpP0.Y = FinLength - 2
            dpP1.X = -0.5
            dpP1.Y = FinLength - 2
            Call Locate(dpP1, FSideHem, 0.25, dpP1)
            dpP1.Y = dpP1.Y + 0.05

            P0.X = FUDartPoint.X + FWDart / 2
            P0.Y = 0
            P1.X = FUDartPoint.X + FWDart / 2
            P1.Y = WDartLength - 0.25 - udtSetting.SeamAll
            FindArcInt(P0, P1, dpP0, dpP1, FSideHem, Int1, Int2, lReturnVal)

            AddLineBP(P0, Int1)

            dpP0.X = -0.5
            dpP0.Y = FinLength - 2
            ' On the facing, the hem is a straight line from the centre-front tip to the dart
            ' leg's hem point, not an arc.
            AddLineBP(dpP0, Int1)

            dpP0.X = 0
            dpP0.Y = FinLength
            dpP1.X = -0.5
            dpP1.Y = FinLength - 2
            AddLineBP(CfHem, dpP1)

            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y

            AddLineBP(MP, ShoulderPt)
            AddLineBP(FUDartPoint, MP)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)

            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0.0

            AddLineBP(WaistLeftDart, FUDartPoint)

            ' The arc points are set again because dpP0 and dpP1 were overwritten above.
            dpP0.X = -0.5
            dpP0.Y = FinLength - 2
            dpP1.X = -0.5
            dpP1.Y = FinLength - 2
            Call Locate(dpP1, FSideHem, 0.25, dpP1)
            dpP1.Y = dpP1.Y + 0.05

            P0.X = FUDartPoint.X - FWDart / 2
            P0.Y = 0
            P1.X = FUDartPoint.X - FWDart / 2
            P1.Y = WDartLength - 2
            FindArcInt(P0, P1, dpP0, dpP1, FSideHem, Int1, Int2, lReturnVal)
            AddLineBP(P0, Int1)

            dpP1.X = FSideHem.X + 0.25
            dpP1.Y = FSideHem.Y
            ' The lining's hem runs as an arc from the left dart leg's hem point to the side hem.
            AddArcBP(Int1, dpP1, FSideHem)

            dpP1.X = FArmDepth.X + 0.15
            dpP1.Y = 0.5
            AddArcBP(FArmDepth, dpP1, FSideHem)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 2
            dpP1.Y = FSideWaist.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -3.0
            dpP0.Y = Depth
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)

            dpP0.X = ArmscyeTop.X + 0.25
            dpP0.Y = Depth
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)

            ' Each layer gets its own seams. Only layer 177 is moved apart, so the facing stays in
            ' place on layer 129.
            If udtSetting.SeamAll > 0.0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(177, colFacingSideFront, True)

            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(177, dpP0)

            Call ClassicVestLiningBack()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' CbHem, BSideHem and BWDart are not set in this routine. They keep whatever an earlier
    ''' ClassicVestBack run left in the module fields.
    ''' </summary>
    Friend Sub ClassicVestLiningBack()
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        FinLength = -udtSetting.FinLength
        WDartLength = FinLength + 0.1

        Depth = udtMeas.Cf / 3 * 2
        CbWaist = Depth + 1 - udtMeas.Cb / 2

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = FinLength
        Call Locate(BArmDepth, dpP1, udtSetting.Armdrop, BArmDepth)
        BArmDepth.Y = gdpFArmDepth.Y

        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = 0.5
        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - BWDart)
        WaistRightDart.Y = 0.5

        DartPt.X = WaistLeftDart.X + BWDart / 2
        DartPt.Y = Depth - udtSetting.UBDartLength

        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)

        Dim p1, p2, pp8 As Point2d

        Dim DrawDepth As Double
        ' The facing depth on the shoulder is capped at half the front shoulder length less 0.25.
        ' For example, gdFShLth 5 and FacingWidth 3 give 2.25.
        If gdFShLth / 2 - 0.25 < udtSetting.FacingWidth Then
            DrawDepth = gdFShLth / 2 - 0.25
        Else
            DrawDepth = udtSetting.FacingWidth
        End If
        Call Locate(BNeckPt, ShoulderPt, DrawDepth, p1)
        AddLineBP(BNeckPt, p1)
        p2.X = -gdBodyWidth
        ' The facing's lower end on the centre back lies FacingWidth below the back neck depth.
        p2.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        pp8.X = p2.X + 0.25
        pp8.Y = p2.Y
        ' This arc is the facing edge on layer 178. The same arc is drawn again on layer 139
        ' below, as the lining edge.
        AddArcBP(p1, pp8, p2)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' The distance gdFShLth - DrawDepth beyond p1 makes facing plus lining shoulder add up to
        ' the front shoulder length.
        Call Locate(p1, ShoulderPt, gdFShLth - DrawDepth, ShoulderPt)
        AddLineBP(p1, ShoulderPt)
        AddArcBP(p1, pp8, p2)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeTop)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        dpP1.X = BSideHem.X - 0.15
        dpP1.Y = 0.5
        AddArcBP(BArmDepth, dpP1, BSideHem)

        AddLineBP(CbHem, BSideHem)

        DrawDartLeg(WaistRightDart, DartPt)
        dpP1.X = DartPt.X
        dpP1.Y = FinLength - udtSetting.SeamAll
        DrawDartLeg(DartPt, dpP1)

        DrawDartLeg(WaistLeftDart, DartPt)
        dpP1.X = WaistLeftDart.X
        dpP1.Y = FinLength - udtSetting.SeamAll
        DrawDartLeg(WaistLeftDart, dpP1)

        dpP1.X = WaistRightDart.X
        dpP1.Y = FinLength - udtSetting.SeamAll
        DrawDartLeg(WaistRightDart, dpP1)

        If udtSetting.SeamAll > 0.0 Then AddSeams(139, colFacingBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(178, colFacingSideBack, True)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = p2.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 178)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Lining Back"
        DrawText(dpP0, 139)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(139, dpP0)
        ' The facing is offset by the same X as the lining but by a fixed Y of 3.
        dpP0.Y = 3
        Call SeparatePieces(178, dpP0)

    End Sub

    Friend Sub BoleroVestFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' A FinLength of 0 makes the bolero end at the waist line.
            FinLength = 0.0
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            ' By operator precedence this subtracts CbWaist - 0.375. For example, Depth 10 and
            ' CbWaist 3 give 7.375.
            Depth -= CbWaist - 0.75 / 2

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            ' The arm depth is raised 0.5 above the point Locate gives.
            FArmDepth.Y += 0.5

            ' These calls must run before the gdpFNeckPt and gdpFShldPt globals are read.
            CalcNeckline()
            CalcNeckShoulderPoints(0.0)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The shoulder point is replaced by the Locate result at distance 1.0 on the
            ' shoulder-to-neck line.
            Call Locate(ShoulderPt, NeckPt, 1.0, ShoulderPt)

            ArmscyeTop.X = ShoulderPt.X - udtSetting.FChestWidth
            ' The chest point of the armhole sits midway between Depth and Cf, adjusted by
            ' FChestLevel and Armdrop. For example, Cf 15 and Depth 7.375 give 11.1875 before the
            ' settings.
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop

            ' The front neck curve runs from the neck point to the centre-front edge at the dart
            ' point's height. It is bowed by a point 1.0 toward the neck and shifted 0.25 in +X.
            dpP0.X = -0.5
            dpP0.Y = FUDartPoint.Y
            Call Locate(dpP0, NeckPt, 1.0, dpP1)
            dpP1.X = dpP1.X + 0.25
            AddArcBP(gdpFNeckPt, dpP1, dpP0)
            AddLineBP(NeckPt, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.05
            UarmMid.Y = ShoulderPt.Y - 1.0
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' The side seam moves 1.0 toward the centre front between the arm depth and the waist.
            FSideWaist.X = FArmDepth.X + 1.0
            FSideWaist.Y = 0
            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = -0.5
            dpP0.Y = FUDartPoint.Y
            dpP1.X = FSideWaist.X + 0.25
            dpP1.Y = FSideWaist.Y
            AddArcBP(dpP0, dpP1, FSideWaist)

            dpP0.X = -4.0
            dpP0.Y = ShoulderPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FSideWaist.Y + 3
            DrawGrainline(dpP0, dpP1)

            ' The front side-seam length is passed to the back so CalcBackArmDepth can match it.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = ShoulderPt.X + 1
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)

            Call BoleroVestBack(gdFSideseamLength)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This parameter shares the global's name, so inside this routine the name refers to the
    ''' passed value. BustAdj is the value left by BoleroVestFront.
    ''' </summary>
    Friend Sub BoleroVestBack(ByVal gdFSideseamLength As Double)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        FinLength = 0.0
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Depth = udtMeas.Cf / 3 * 2
        CbWaist = Depth + 1 - udtMeas.Cb / 2
        ' This uses the same depth reduction as the bolero front, so both pieces share one
        ' arm-depth base.
        Depth -= CbWaist - 0.375

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0.0
        ' BSideWaist here only serves CalcBackArmDepth. It is reset from the adjusted BArmDepth
        ' further down.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Dim BackNeckpt As Point2d
        BackNeckpt.X = -gdBodyWidth
        BackNeckpt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        DrawAlternateCenterBack(BackNeckpt, FinLength, 0.0, 104, colUBack)

        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = BackNeckpt.Y
        AddArcBP(BackNeckpt, dpP1, NeckPt)

        DrawBackShoulderLine(NeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeTop)
        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' The back side seam also moves 1.0 toward the centre between the arm depth and the waist.
        BSideWaist.X = BArmDepth.X - 1.0
        BSideWaist.Y = 0.0
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = FinLength
        AddLineBP(dpP0, BSideWaist)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)

        ' The separation offset is kept in gdBackXOffset for use after this routine returns.
        gdBackXOffset = dpP0.X

    End Sub

    Friend Sub PinaforeBack(ByVal BdAngle As Double)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetBackChestHipStraight(BChest, BHip)

        ' For example, Cf 15 gives Depth 6.6, so the arm depth sits at Y 15 - 6.6 - 1 = 7.4.
        Depth = udtMeas.Cf * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - 1
        FinLength = -udtSetting.FinLength

        ' Alter the neckpt and shoulderpt so the line is steeper 
        Call Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)
        ' Each point is moved out by twice its X distance from the centre back at -gdBodyWidth.
        ' For example, with gdBodyWidth 20, a neck X of -17 becomes -23. These are the shared
        ' globals, so later readers see the moved points.
        Dim iDelta As Double = Math.Abs(-gdBodyWidth - gdpBNeckPt.X)
        gdpBNeckPt.X = gdpBNeckPt.X - iDelta * 2
        iDelta = Math.Abs(-gdBodyWidth - gdpBShldPt.X)
        gdpBShldPt.X = gdpBShldPt.X - iDelta * 2

        AddLineBP(gdpBNeckPt, gdpBShldPt)

        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = udtMeas.Cf - Depth - 1
        dpP1.X = -(gdBodyWidth - BChest + 1)
        dpP1.Y = udtMeas.Cf - Depth - 1
        ' The neck edge curves from the moved neck point down to the arm-depth point. The bow
        ' point sits 1 further toward the centre back at the same height.
        AddArcBP(gdpBNeckPt, dpP1, dpP0)

        dpP1.X = BArmDepth.X - 0.15
        dpP1.Y = 0.5
        dpP2.X = BArmDepth.X
        dpP2.Y = FinLength
        AddArcBP(BArmDepth, dpP1, dpP2)
        dpP1.X = gdpBShldPt.X
        dpP1.Y = gdpBShldPt.Y - 1

        dpP2.X = BArmDepth.X
        dpP2.Y = FinLength
        ' The outer edge arcs from the moved shoulder point, through a point 1 below it, to the
        ' side hem corner.
        AddArcBP(gdpBShldPt, dpP1, dpP2)

        dpP0.X = BArmDepth.X - 4
        dpP0.Y = FinLength + 1
        dpP1.X = BArmDepth.X - 4
        dpP1.Y = BArmDepth.Y - 1
        DrawGrainline(dpP0, dpP1)

        ' The label is placed 6 toward the centre back from the arm-depth point and 1 below it.
        dpP0.X = BArmDepth.X - 6
        dpP0.Y = BArmDepth.Y - 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(104, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)

    End Sub


End Module
