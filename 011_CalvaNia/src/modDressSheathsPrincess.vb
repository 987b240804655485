' Drafts princess-line and panel dress bodices on the active CAD document. There is a front sub
' and a back sub for each style: armscye, shoulder and neckline princess seams, a panel style with
' an underarm panel, a three-piece princess panel, a four-piece Victorian bodice and off-shoulder
' variants. Points use a frame where the waist is Y = 0, the centre front is X = 0 and the centre
' back is X = -gdBodyWidth. Each piece is drawn on its own layer (100 to 103 for the front, 104 to
' 107 for the back), then gets seam allowances and a SeparatePieces offset. All intermediate
' points live in module fields, so callers and callees share them. Back drafts read
' gdFSideseamLength, which the front drafts set, so a front must be drafted before its back.
Imports System.Math

Module modDressSheathsPrincess

    ''' <summary>
    ''' Module-level drafting state that the subs share; a Double initialised to Nothing starts at
    ''' 0. Subs that call one another (front to back, back to underarm panel) read the points and
    ''' widths the caller left here, so the order of calls decides what each sub sees. NeckInt1 and
    ''' NeckInt2 are passed to the off-shoulder neckline calls, and the returned points become the
    ''' top ends of the style seams.
    ''' </summary>
    Dim NeckInt1 As Point2d = Nothing
    Dim NeckInt2 As Point2d = Nothing
    Dim BSideHem As Point2d = Nothing
    Dim BArmscyeTop As Point2d = Nothing
    Dim BUDartPoint As Point2d = Nothing
    Dim BLDartPoint As Point2d = Nothing
    Dim FLDartPoint As Point2d = Nothing
    Dim FUDartPoint As Point2d = Nothing
    Dim BArmDepth As Point2d = Nothing
    Dim BackFinLength As Double = Nothing

    Dim UarmMid As Point2d = Nothing
    Dim ArmscyeTop As Point2d = Nothing
    Dim ArmscyeBottom As Point2d = Nothing
    Dim LArmMid As Point2d = Nothing
    Dim FSideHip As Point2d = Nothing
    ''' <summary>
    ''' XOffset and YOffset are set in DressPanelStyleFront to the horizontal and vertical gap
    ''' between MidSideTop and MidSideBottom. DressUnderarmPanel uses them to shift the underarm
    ''' points, then reuses XOffset for the front-to-back underarm shift.
    ''' </summary>
    Dim XOffset As Double = Nothing
    Dim YOffset As Double = Nothing
    Dim BNeckPt As Point2d = Nothing
    Dim MidFStyleline As Point2d = Nothing
    Dim MidBStyleline As Point2d = Nothing
    Dim MidBWaist As Point2d = Nothing
    Dim MidFWaist As Point2d = Nothing
    Dim MidWaist As Point2d = Nothing
    Dim MidSideTop As Point2d = Nothing
    Dim MidSideBottom As Point2d = Nothing
    Dim dPanelAngle As Double = Nothing
    Dim SideDartAngle As Double = Nothing
    Dim FArmDepth As Point2d = Nothing
    Dim ShoulderLeft As Point2d = Nothing
    Dim ShoulderRight As Point2d = Nothing
    Dim NeckPt As Point2d = Nothing
    Dim ShoulderPt As Point2d = Nothing
    Dim WaistRightDart As Point2d = Nothing
    Dim WaistLeftDart As Point2d = Nothing
    Dim WaistDartAngle As Double = Nothing
    Dim SideTop As Point2d = Nothing
    Dim SideBottom As Point2d = Nothing
    Dim BSideWaist As Point2d = Nothing
    Dim SideTopLength As Double = Nothing
    Dim SideBottomLength As Double = Nothing
    Dim SideDartCenter As Point2d = Nothing
    Dim SideDartPt As Point2d = Nothing
    Dim FWDart As Double = Nothing
    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim HemAllowance As Double = Nothing
    Dim Depth As Double = Nothing
    Dim FChest As Double = Nothing
    Dim BChest As Double = Nothing
    Dim FWaist As Double = Nothing
    Dim BWaist As Double = Nothing
    Dim FHip As Double = Nothing
    Dim BHip As Double = Nothing
    Dim FSideWaist As Point2d = Nothing
    Dim LegLength As Double = Nothing
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim P2 As Point2d = Nothing
    Dim FrontFinLength As Double = Nothing
    Dim SideFUDartPoint As Point2d = Nothing
    Dim SideBUDartPoint As Point2d = Nothing
    Dim SideWaistRightDart As Point2d = Nothing
    Dim SideWaistLeftDart As Point2d = Nothing
    Dim Int1 As Point2d = Nothing
    Dim BWDart As Double = Nothing
    Dim BustAdj As Double = Nothing
    Dim dAngle As Double = Nothing

    ''' <summary>
    ''' Drafts an armscye princess front as two pieces: the centre front on layer 100 and the side
    ''' front on layer 102. They are split by a seam that runs from the armhole through FUDartPoint
    ''' to the waist dart. The sub leaves gdFSideseamLength for the back draft. Any exception is
    ''' passed to GeneralError with this sub's name.
    ''' </summary>
    Friend Sub DressArmscyePrincessFront()

        Try

            'This routine draws the princess style bodice front.
            'It is basically a combination of the ArmscyeBodiceFront and the SleeveFrontDarts routine
            'from the Mirror Sleeve Block.  

            '''Get Waist Length
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' GetDressWaistLength supplies the first FrontFinLength and BackFinLength.
            ' GetEmpireFinLength replaces both once the empire darts are placed, and the
            ' replacements set the grainline and the finish line.
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' SideDartAngle is measured at FUDartPoint between SideTop and SideBottom. Every
            ' armhole point swung below uses this one angle.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The arm depth is raised by twice the cup adjustment only after the side dart points
            ' are found, so those points still use the unadjusted depth; for example, BustAdj =
            ' 0.25 lifts FArmDepth by 0.5.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' Depth is two thirds of the centre front measurement, so Cf = 15 gives 10. The back
            ' drafts use the same value as the Y of the back arm depth.
            Depth = ((udtMeas.Cf) / 3) * 2

            ' CalcEmpireFrontDarts leaves its two dart ends in gdpEmpireFRDart and
            ' gdpEmpireFLDart. They are copied into WaistRightDart and WaistLeftDart because the
            ' notch and style-line calls below take the local fields.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Each LINELENGTH and LinePt pair keeps a point's distance from FUDartPoint and turns
            ' it by SideDartAngle. ArmscyeTop stays where it is and ends the centre front's
            ' armhole, while its swung copy, ArmscyeBottom, starts the side front's armhole.
            ' LArmMid and FArmDepth are swung in place.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' The style seam on the centre front runs straight from the armhole point down to the
            ' bust point. From there the waist dart leg continues it.
            AddLineBP(ArmscyeTop, FUDartPoint)
            ' The rectangles are match marks 2 units from FUDartPoint along each leg. The side
            ' front places its own marks at the same distance on its matching legs, so the two
            ' pieces can be aligned.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            DrawBustPt(BustAdj)

            ' Everything drawn from here until the seams are added belongs to the side front on
            ' layer 102.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 lies 1.75 units out, just short of P1. It is the point that the P0 to P1 arc
            ' passes through, which rounds the side front's seam over the bust.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' With WaistFit 2, the side waist takes the arm depth's X, so the side seam drawn next
            ' is vertical. gdpFSideWaist.X gets the same value, so later code sees the
            ' straightened seam.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X
            End If
            AddLineBP(FArmDepth, FSideWaist)
            ' The front side seam length is kept in gdFSideseamLength. The back drafts pass it to
            ' CalcBackArmDepth so the back side seam is built from it.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' Seam allowances are added only when SeamAll is positive. With zero, each piece keeps
            ' only its cut lines.
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(102, colUSFront, True)
            End If
            ' Only layer 102 is passed to SeparatePieces with the offset from
            ' GetSeparatePiecesFrontOffset, so the centre front stays where it was drafted.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the matching armscye princess back as a centre back on layer 104 and a side back on
    ''' layer 105. The side seam uses gdFSideseamLength left by the front draft. This sub has no Try
    ''' block, so an exception goes to whoever called it.
    ''' </summary>
    Friend Sub DressArmscyePrincessBack()
        Dim ShoulderToArmscyeBottom As Double = Nothing

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = ((udtMeas.Cf) / 3) * 2

        '    ' if you add/subtract waist/hip length from the front, do the same on the
        '    ' back.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' CalcBackArmDepth receives the front side seam length together with the side waist, so it
        ' can set BArmDepth against the front seam.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The front values in ShoulderPt and NeckPt are overwritten here with the back shoulder
        ' and neck points from gdpBShldPt and gdpBNeckPt.
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)

        ' The ease circles half a unit in from each end of the shoulder line are drawn for
        ' FDartShape 2 with FDarts 4, or for garment type 4.
        If (udtStyle.FDartShape = 2 And udtStyle.FDarts = 4) Or giGarmentType = 4 Then
            Locate(NeckPt, ShoulderPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
            Locate(ShoulderPt, NeckPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If

        ' dpP1 sits a tenth to the right of BUDartPoint and a quarter above it. It is the point
        ' that both style-line arcs into the dart point pass through.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        ' Both armhole ends are moved to the average of the two arc lengths: LegLength -
        ' (LegLength - S) / 2 = (LegLength + S) / 2. With arcs of 6 and 5, each end is placed 5.5
        ' along its own arc measured from BUDartPoint.
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        ShoulderToArmscyeBottom = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - ((LegLength - ShoulderToArmscyeBottom) / 2), ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - ((LegLength - ShoulderToArmscyeBottom) / 2), ArmscyeBottom)
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)

        ' From here the lower armhole, the side seam and the second copy of the style arc go to
        ' the side back on layer 105.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        ' The same arc shape is drawn again on layer 105, so the side back has its own copy of the
        ' seam it shares with the centre back.
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' As on the front, WaistFit 2 puts the side waist straight below the arm depth and updates
        ' gdpBSideWaist.X to match.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        ' The side back gets the offset from GetSeparatePiecesBackOffset, and its X is kept in
        ' gdSideBackXOffset. The centre back goes 3 units further along negative X, kept in
        ' gdBackXOffset; for example, an offset X of -30 puts the centre back at -33.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Drafts a shoulder princess front: the style seam runs from ShoulderRight on the shoulder
    ''' line through FUDartPoint to the waist dart. ShoulderRight is placed half the shoulder length
    ''' plus ShoulderDartPos from NeckPt; a 5-unit shoulder with a position of 0.5 gives 3. The
    ''' centre front is on layer 100 and the side front on 102.
    ''' </summary>
    Friend Sub DressShoulderPrincessFront()

        Try

            '    ' This routine draws the princess style bodice front.
            '    ' It is basically a combination of the ArmscyeBodiceFront and the SleeveFrontDarts routine
            '    ' from the Mirror Sleeve Block.  

            '''Get Waist Length
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            Depth = ((udtMeas.Cf) / 3) * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' if you add/subtract waist/hip length from the front, do the same on the
            Depth = ((udtMeas.Cf) / 3) * 2
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ' Unlike the armscye version, ArmscyeTop is replaced by its swung copy. The whole
            ' armhole, UarmMid and ShoulderPt then turn by SideDartAngle and belong to the side
            ' front.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' ShoulderLeft is ShoulderRight swung by the dart angle. It is where the side front's
            ' style seam meets its part of the shoulder line.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            AddLineBP(NeckPt, ShoulderRight)
            DrawBustPt(BustAdj)
            AddLineBP(ShoulderRight, FUDartPoint)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderLeft, ShoulderPt)
            ' ArmholeType 3 draws the armhole in one call that also takes the chest and bust
            ' values. Any other value draws it as an upper and a lower half through the same swung
            ' points.
            Select Case udtStyle.ArmholeType
                Case 3
                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
                Case Else
                    DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            End Select
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' In this variant there is no WaistFit step, so the side seam length is measured to
            ' FSideWaist as CalcEmpireFrontDarts left it.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' Front pieces get seam allowances only for a positive SeamAll. Only the side front on
            ' layer 102 is moved by the front offset.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a shoulder princess back. After CalcBackShoulderDarts, the centre back takes the
    ''' neck-side shoulder segment and the left dart leg, and the side back takes the armhole-side
    ''' segment and the right leg. Both pieces curve from gdpBShoulderDtPt down to BUDartPoint. Like
    ''' the other backs, it reads gdFSideseamLength through CalcBackArmDepth.
    ''' </summary>
    Friend Sub DressShoulderPrincessBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = ((udtMeas.Cf) / 3) * 2
        BWDart = GetBackDartWidth(BWaist, BHip)

        '    ' if you add/subtract waist/hip length from the front, do the same on the
        '    ' back.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        CalcBackShoulderDarts()

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' The centre back's shoulder runs only from the neck to gdpLeftBackDt. The part beyond the
        ' shoulder dart belongs to the side back.
        AddLineBP(gdpBNeckPt, gdpLeftBackDt)

        If (udtStyle.FDartShape = 2 And udtStyle.FDarts = 4) Or giGarmentType = 4 Then
            Locate(NeckPt, gdpLeftBackDt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If

        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        ' The style curve bends through a point a quarter above BUDartPoint. It is drawn here for
        ' the centre back and again on layer 105 for the side back.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)
        ' The second ease circle, half a unit from ShoulderPt, goes on the side back's shoulder
        ' segment under the same style test used for the centre back.
        If (udtStyle.FDartShape = 2 And udtStyle.FDarts = 4) Or giGarmentType = 4 Then
            Locate(ShoulderPt, gdpRightBackDt, 0.5, P0)
            FilledEaseCircleMarking(P0)
        End If
        Select Case udtStyle.ArmholeType
            Case 3
                DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
            Case Else
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                ' In the two-part case, the lower back armhole starts at ArmscyeTop, the same
                ' point where the upper half ends.
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        End Select

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        ' The side back and centre back are offset in the same way as the armscye princess back:
        ' the centre back sits 3 units beyond the side back, and both X values are kept in global
        ' fields.
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Drafts a neckline princess front. The style seam rises from FUDartPoint to the neckline,
    ''' ending at gdpNeckBottom on the centre front and at gdpNeckTop on the side front.
    ''' CalcUpperFrontDarts receives every shoulder and armhole point with the side dart angle, and
    ''' all of them are drawn on the side front.
    ''' </summary>
    Friend Sub DressNecklinePrincessFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            '''Get Waist Length
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            Depth = ((udtMeas.Cf) / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            '''' if you add/subtract waist/hip length from the front, do the same on the
            Depth = ((udtMeas.Cf) / 3) * 2


            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' This single call stands in for the separate swing steps of the armscye and shoulder
            ' variants. It is given the output fields ShoulderRight, ShoulderLeft, ArmscyeTop and
            ' ArmscyeBottom.
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            AddLineBP(FUDartPoint, gdpNeckBottom)
            DrawBustPt(BustAdj)
            ' The match marks sit 2 units from FUDartPoint toward the neckline point and toward
            ' the right waist dart. The side front places matching marks toward gdpNeckTop and the
            ' left dart.
            Locate(FUDartPoint, gdpNeckBottom, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The full shoulder line and armhole go on layer 102, because the centre front piece
            ' reaches the neckline only at gdpNeckBottom.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            '' MODIFY THE FRONT ARMHOLE BASED ON THE ARMHOLETYPE.
            Select Case udtStyle.ArmholeType
                Case 3
                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
                Case Else
                    DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            End Select
            Locate(FUDartPoint, gdpNeckTop, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(gdpNeckTop, P0)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim sProct As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProct, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a neckline princess back. The style seam is a straight line from BUDartPoint to
    ''' gdpLeftBackDt on the centre back and to gdpRightBackDt on the side back. The shoulder line,
    ''' armhole and side seam are drawn on the side back layer.
    ''' </summary>
    Friend Sub DressNecklinePrincessBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Depth = ((udtMeas.Cf) / 3) * 2

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' These give the same example values as the other backs: BArmDepth.X = -(gdBodyWidth -
        ' BChest) and BSideWaist.X = -(gdBodyWidth - (BHip - 0.75)) at the waist.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        ''ok, recalc the armdepth our based of the FSideSeamLength
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        AddLineBP(BUDartPoint, gdpLeftBackDt)
        FilledCircleMarking(BUDartPoint)
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(BUDartPoint, gdpRightBackDt)

        DrawBackShoulderLine(gdpBNeckPt, gdpBShldPt)
        ' The ease circles mark both ends of the back shoulder line, which this style puts wholly
        ' on the side back.
        If (udtStyle.FDartShape = 2 And udtStyle.FDarts = 4) Or giGarmentType = 4 Then
            Locate(gdpBNeckPt, gdpBShldPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
            Locate(gdpBShldPt, gdpBNeckPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        Select Case udtStyle.ArmholeType
            Case 3
                DrawBackArmhole(gdpBNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
            Case Else
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        End Select
        FilledCircleMarking(BUDartPoint)
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Drafts the panel-style front. A vertical style line just past the shoulder point cuts the
    ''' bust dart, which is shortened into it. This sub calls DressPanelStyleBack, which calls
    ''' DressUnderarmPanel, and that panel is built from points left in module fields by both, so
    ''' this sub is the entry point for the set. The front's label is drawn last, after the other
    ''' pieces.
    ''' </summary>
    Friend Sub DressPanelStyleFront()

        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            ' Both finish lines are lowered by Blousing. DressPanelStyleBack reloads the lengths
            ' and takes Blousing off again from fresh values, so the result is not doubled.
            FrontFinLength = FrontFinLength - udtSetting.Blousing
            BackFinLength = BackFinLength - udtSetting.Blousing
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            Depth = ((udtMeas.Cf) / 3) * 2
            'For Princess Line
            FWDart = GetFrontDartWidth(FWaist, FHip)

            FSideHip.X = -FHip
            FSideHip.Y = FrontFinLength
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            ' For this style, gdFSideseamLength is the sum of the two side seam parts either side
            ' of the bust dart, from FArmDepth to SideTop and from SideBottom to FSideWaist.
            SideTopLength = LINELENGTH(FArmDepth, SideTop)
            SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
            gdFSideseamLength = SideTopLength + SideBottomLength

            ' The style line sits half a unit past gdpFShldPt.X, 2 units below the bust point. P0,
            ' 10 units above it, gives a vertical line that FindInt crosses with both bust dart
            ' legs.
            MidFStyleline.X = ((gdpFShldPt.X) + 0.5)
            MidFStyleline.Y = FUDartPoint.Y - 2
            P0.X = MidFStyleline.X
            P0.Y = MidFStyleline.Y + 10

            WaistRightDart.X = MidFStyleline.X + (FWDart / 2)
            WaistRightDart.Y = 0

            FindInt(MidFStyleline, P0, FUDartPoint, SideTop, MidSideTop)
            FindInt(MidFStyleline, P0, FUDartPoint, SideBottom, MidSideBottom)

            ' The gaps between the two cut points are what DressUnderarmPanel adds to X and takes
            ' from Y for the underarm points. For example, cut points (-6, 8) and (-6.4, 7.2) give
            ' XOffset 0.4 and YOffset 0.8.
            XOffset = Math.Abs(MidSideTop.X - MidSideBottom.X)
            YOffset = Math.Abs(MidSideTop.Y - MidSideBottom.Y)
            ' dAngle is the dart's opening at FUDartPoint between the two cut points. Turning
            ' MidFStyleline by -dAngle about the bust point gives P0, the other edge of the
            ' opening, and SideDartCenter is later set midway between the two.
            dAngle = CalcAngle(FUDartPoint, MidSideTop, MidSideBottom)

            LegLength = LINELENGTH(FUDartPoint, MidFStyleline)
            LinePt(FUDartPoint, MidFStyleline, LegLength, -dAngle, P0)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ''ok, from here on cut and past from armscye bodice
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            LocateMid(P0, MidFStyleline, SideDartCenter)
            ' SideDartPt, half a unit from FUDartPoint toward SideDartCenter, is the tip of the
            ' shortened dart. Both legs are drawn from it, and TrueSideDartEnd finishes the end
            ' between P0 and MidFStyleline.
            Locate(FUDartPoint, SideDartCenter, 0.5, SideDartPt)
            DrawDartLeg(SideDartPt, P0)
            DrawDartLeg(SideDartPt, MidFStyleline)
            TrueSideDartEnd(SideDartCenter, SideDartPt, P0, MidFStyleline)
            AddLineBP(P0, ArmscyeTop)
            FilledRectangleMarking(MidFStyleline)
            AddLineBP(WaistRightDart, MidFStyleline)
            FilledRectangleMarking(WaistRightDart)

            ' The lower dart leg depends on where the finish line falls. With FrontFinLength -2
            ' and LFDartLength 5, -2 is above -5, so the leg toward (MidFStyleline.X, -5) is cut
            ' where it crosses the finish line, and the style line's X moves to that crossing.
            ' With FrontFinLength -8, the leg reaches Y = -5 and a vertical line continues to -8.
            If FrontFinLength > -udtSetting.LFDartLength Then
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = -udtSetting.LFDartLength
                FindInt(WaistRightDart, dpP1, P0, P1, Int1)
                AddLineBP(WaistRightDart, Int1)
                MidFStyleline.X = Int1.X
            Else
                dpP1.X = MidFStyleline.X
                dpP1.Y = -udtSetting.LFDartLength
                AddLineBP(WaistRightDart, dpP1)
                ' When the dart end lies exactly on the finish line, no vertical extension is
                ' drawn.
                If -udtSetting.LFDartLength <> FrontFinLength Then
                    dpP0.X = MidFStyleline.X
                    dpP0.Y = -udtSetting.LFDartLength
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                End If
            End If
            ' The finish line runs from the centre front at X = 0 to the style line's X. In the
            ' first branch that X was moved to the point where the dart leg crosses the finish
            ' line.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = MidFStyleline.X
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' DressPanelStyleBack reloads the measurements but does not assign MidFStyleline,
            ' FWDart, the offsets or the side points. DressUnderarmPanel then reads those as this
            ' sub left them.
            DressPanelStyleBack()
            'Start print name
            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the panel-style centre back on layer 104. Its vertical style line passes through a
    ''' BUDartPoint computed here rather than taken from GetBackDartPoint; for example, gdBodyWidth
    ''' 24 and BWidth 14 give -(24 - 6.5) - 0.5 = -18. It then calls DressUnderarmPanel, which reads
    ''' BArmscyeTop, BUDartPoint, MidBStyleline and BWDart from this sub.
    ''' </summary>
    Friend Sub DressPanelStyleBack()

        GetDressWaistLength(FrontFinLength, BackFinLength)
        FrontFinLength = FrontFinLength - udtSetting.Blousing
        BackFinLength = BackFinLength - udtSetting.Blousing
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        Depth = ((udtMeas.Cf) / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        BWDart = GetBackDartWidth(BWaist, BHip)

        BUDartPoint.X = -(gdBodyWidth - ((udtMeas.BWidth / 2) - (0.5))) - 0.5
        BUDartPoint.Y = Depth
        MidBStyleline.X = BUDartPoint.X
        MidBStyleline.Y = BUDartPoint.Y - 2
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        DrawBackShoulderLine(gdpBNeckPt, gdpBShldPt)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The back armhole top goes into BArmscyeTop rather than ArmscyeTop. That keeps the
        ' front's ArmscyeTop unchanged for DressUnderarmPanel.
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, BArmscyeTop, LArmMid, ArmscyeBottom)
        DrawUpperBackArmhole(ShoulderPt, UarmMid, BArmscyeTop)
        dpP1.X = MidBStyleline.X
        dpP1.Y = BUDartPoint.Y + 0.25
        dpP2.X = MidBStyleline.X
        dpP2.Y = BUDartPoint.Y

        ' The armhole-to-style-line curve ends at dpP2, the style line's point at BUDartPoint's
        ' height. It passes through a point a quarter above that.
        AddArcBP(BArmscyeTop, dpP1, dpP2)
        FilledCircleMarking(dpP2)

        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)

        ' This follows the same finish-line rule as the front, using LBDartLength. The finish line
        ' runs across the back from the centre back at -gdBodyWidth toward X = -BHip.
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            dpP1.X = BUDartPoint.X
            dpP1.Y = -udtSetting.LBDartLength
            FindInt(WaistLeftDart, dpP1, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
            MidBStyleline.X = Int1.X
        Else
            dpP1.X = MidBStyleline.X
            dpP1.Y = -udtSetting.LBDartLength
            AddLineBP(WaistLeftDart, dpP1)
            If -udtSetting.LBDartLength <> BackFinLength Then
                dpP0.X = MidBStyleline.X
                dpP0.Y = -udtSetting.LBDartLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            End If
        End If
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = MidBStyleline.X
        dpP1.Y = BackFinLength
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        'Kick Pleat
        If udtStyle.BKickPleat = True Then
            DrawBackKickPleat(BackFinLength)
        End If

        ' The centre back is separated by the front chest plus half the chest ease along negative
        ' X; for example, FChest 9 and ChestEase 2 give -10.
        dpP0.X = -(FChest + (udtSetting.ChestEase / 2))
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        DressUnderarmPanel()
    End Sub

    ''' <summary>
    ''' Builds the underarm panel on layer 102 from the front's side section and the back's side
    ''' section. The front part is shifted by XOffset and YOffset, then turned by dPanelAngle about
    ''' MidSideBottom. The back part is moved sideways so that BArmDepth meets FArmDepth. It must
    ''' run after DressPanelStyleFront and DressPanelStyleBack, in that order, since it reads the
    ''' fields both leave behind.
    ''' </summary>
    Friend Sub DressUnderarmPanel()

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)

        ' MidFStyleline is used as the front draft left it, including any X moved to the
        ' finish-line crossing. The left waist dart sits FWDart/2 beyond it.
        WaistLeftDart.X = MidFStyleline.X - FWDart / 2
        WaistLeftDart.Y = 0
        dpP0.X = SideTop.X + XOffset
        dpP0.Y = SideTop.Y - YOffset
        ' dPanelAngle is measured at MidSideBottom between SideTop, shifted by the two offsets,
        ' and SideBottom. That is the turn that brings the shifted top back toward the lower side
        ' seam.
        dPanelAngle = CalcAngle(MidSideBottom, dpP0, SideBottom)

        ' ArmscyeTop and FArmDepth are first shifted by the offsets. LArmMid is rebuilt a quarter
        ' to the right of FArmDepth before the shift, not taken from the armhole calculation. Each
        ' of the three is then turned by dPanelAngle about MidSideBottom at its own distance.
        ArmscyeTop.X = ArmscyeTop.X + XOffset
        ArmscyeTop.Y = ArmscyeTop.Y - YOffset
        LArmMid.X = (FArmDepth.X + 0.25) + XOffset
        LArmMid.Y = FArmDepth.Y - YOffset
        FArmDepth.X = FArmDepth.X + XOffset
        FArmDepth.Y = FArmDepth.Y - YOffset
        LegLength = LINELENGTH(MidSideBottom, ArmscyeTop)
        LinePt(MidSideBottom, ArmscyeTop, LegLength, dPanelAngle, ArmscyeTop)
        LegLength = LINELENGTH(MidSideBottom, LArmMid)
        LinePt(MidSideBottom, LArmMid, LegLength, dPanelAngle, LArmMid)
        LegLength = LINELENGTH(MidSideBottom, FArmDepth)
        LinePt(MidSideBottom, FArmDepth, LegLength, dPanelAngle, FArmDepth)
        ' Once the points have been turned, MidSideBottom is no longer needed as the pivot and
        ' becomes the through point of the style arc, a quarter above MidFStyleline.
        MidSideBottom.X = MidFStyleline.X
        MidSideBottom.Y = (MidFStyleline.Y) + 0.25
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        ' The lower front armhole arc is added to gdFArmTop, which this sub reads as left by
        ' earlier drafting, to give gdFArmLength.
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot

        FilledRectangleMarking(ArmscyeTop)

        'DrawArmscyeDart
        AddArcBP(MidFStyleline, MidSideBottom, ArmscyeTop)
        FilledRectangleMarking(MidFStyleline)
        AddLineBP(WaistLeftDart, MidFStyleline)
        FilledRectangleMarking(WaistLeftDart)

        ' A finish length of 0 puts the finish line at the waist. The style line then ends at
        ' WaistLeftDart, and no lower leg is drawn.
        If FrontFinLength = 0 Then
            MidFStyleline.X = WaistLeftDart.X
        ElseIf FrontFinLength > -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            dpP1.X = MidFStyleline.X
            dpP1.Y = -udtSetting.LFDartLength
            FindInt(WaistLeftDart, dpP1, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
            MidFStyleline.X = Int1.X
        Else
            dpP1.X = MidFStyleline.X
            dpP1.Y = -udtSetting.LFDartLength
            AddLineBP(WaistLeftDart, dpP1)
            If -udtSetting.LFDartLength <> FrontFinLength Then
                dpP0.X = MidFStyleline.X
                dpP0.Y = -udtSetting.LFDartLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
            End If
        End If

        ' CalcBackArmDepth is run again with the front side seam length before the back half of
        ' the panel is placed.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' XOffset now holds the X gap between the front and back underarm points; for example, -7
        ' minus -15 gives 8. This value is added to every back point so the back side of the panel
        ' meets the front at FArmDepth.
        XOffset = FArmDepth.X - BArmDepth.X
        BArmscyeTop.X = BArmscyeTop.X + XOffset
        BArmscyeTop.Y = BArmscyeTop.Y
        BArmDepth.X = BArmDepth.X + XOffset
        BUDartPoint.X = BUDartPoint.X + XOffset
        MidBStyleline.X = MidBStyleline.X + XOffset
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
        dpP1.X = BArmscyeTop.X
        dpP1.Y = BArmscyeTop.Y - 0.25
        ' The back lower armhole arc ends at the front's FArmDepth. That closes the panel's
        ' armhole into one curve, and its length is added to gdBArmTop to give gdBArmLength.
        AddArcBP(BArmscyeTop, dpP1, FArmDepth)
        gdBArmBot = LENGTHOFARC(BArmscyeTop, dpP1, FArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(BArmscyeTop)

        'DrawArmscyeDart
        dpP1.X = MidBStyleline.X
        dpP1.Y = BUDartPoint.Y + 0.25
        dpP2.X = MidBStyleline.X
        dpP2.Y = BUDartPoint.Y
        AddArcBP(BArmscyeTop, dpP1, dpP2)
        FilledCircleMarking(dpP2)
        dpP0.X = MidBStyleline.X
        dpP0.Y = BUDartPoint.Y
        AddLineBP(dpP0, WaistRightDart)
        dpP0.X = BUDartPoint.X + BWDart / 2
        dpP0.Y = 0
        FilledCircleMarking(dpP0)

        ' The back half of the panel compares FrontFinLength with LBDartLength, and draws its
        ' lower leg and finish segment at FrontFinLength.
        If FrontFinLength = 0 Then
            MidBStyleline.X = WaistRightDart.X
        ElseIf FrontFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = FrontFinLength
            P1.X = -BHip
            P1.Y = FrontFinLength
            dpP1.X = MidBStyleline.X
            dpP1.Y = -udtSetting.LBDartLength
            FindInt(WaistRightDart, dpP1, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
            MidBStyleline.X = Int1.X
        Else
            dpP1.X = BUDartPoint.X
            dpP1.Y = -udtSetting.LBDartLength
            AddLineBP(WaistRightDart, dpP1)
            If -udtSetting.LBDartLength <> FrontFinLength Then
                dpP0.X = MidBStyleline.X
                dpP0.Y = -udtSetting.LBDartLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
            End If
        End If

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = FArmDepth.X
        dpP1.Y = FrontFinLength + 2
        DrawGrainline(dpP0, dpP1)

        ' The finish line spans the whole panel at FrontFinLength, from the back style line to the
        ' front style line.
        dpP0.X = MidBStyleline.X
        dpP0.Y = FrontFinLength
        dpP1.X = MidFStyleline.X
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y - 2
        gsPieceName = "Side Panel"
        DrawText(dpP0, 102)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

        ' FSideHip.X is -FHip, so the panel is separated by half the front hip; FHip 10 gives X =
        ' -5.
        dpP0.X = FSideHip.X / 2
        dpP0.Y = 0
        SeparatePieces(102, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a princess panel front as three pieces: the centre front on layer 100, the front
    ''' centre panel on 102 and the side front on 103. There are two dart pairs, each FWDart wide at
    ''' the finish line. The second pair sits 3 units toward the side, with its top UFDartLength + 1
    ''' below the bust point. The three finish-line segments are added into gdFStWaistLen.
    ''' </summary>
    Friend Sub DressPrincessPanelFront()
        Dim LastSide As Double = Nothing
        Dim LastBtLength As Double = Nothing
        Dim LastTopLength As Double = Nothing

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            FrontFinLength = FrontFinLength - udtSetting.Blousing
            BackFinLength = BackFinLength - udtSetting.Blousing
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            Depth = ((udtMeas.Cf) / 3) * 2
            ' Half the hip-to-waist difference goes into each dart; FHip 10 and FWaist 7 give
            ' (9.25 - 7) / 2 = 1.125, so each leg sits 0.5625 from its dart centre.
            FWDart = ((FHip - 0.75) - FWaist) / 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ' if you add/subtract waist/hip length from the front, do the same on the
            ' back.
            Depth = ((udtMeas.Cf) / 3) * 2
            ' All dart legs end at Y = FrontFinLength, not at the waist, so each panel seam runs
            ' to the finish line.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = FrontFinLength
            SideWaistLeftDart.X = (FUDartPoint.X - 3) - FWDart / 2
            SideWaistLeftDart.Y = FrontFinLength
            SideWaistRightDart.X = (FUDartPoint.X - 3) + FWDart / 2
            SideWaistRightDart.Y = FrontFinLength
            SideFUDartPoint.X = FUDartPoint.X - 3
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' ShoulderRight is placed the same way as in the shoulder princess front: half the
            ' shoulder length plus ShoulderDartPos from the neck.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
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
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            AddLineBP(NeckPt, ShoulderRight)
            DrawBustPt(BustAdj)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            'Rev 2/9/12
            dpP0.X = (0)
            ' LastSide is the centre front's finish-line segment from X = 0 to WaistRightDart;
            ' WaistRightDart.X = -3 gives 3.
            dpP0.Y = WaistRightDart.Y
            AddLineBP(WaistRightDart, dpP0)
            LastSide = LINELENGTH(WaistRightDart, dpP0)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderLeft, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            dpP0.X = WaistLeftDart.X - 2
            dpP0.Y = P0.Y
            dpP1.X = WaistLeftDart.X - 2
            dpP1.Y = FrontFinLength + 1
            DrawGrainline(dpP0, dpP1)

            ' The seam from ArmscyeBottom to SideFUDartPoint is drawn on layer 102 and again on
            ' layer 103, so each piece holds its own copy of the shared seam.
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistRightDart)
            FilledRectangleMarking(ArmscyeBottom)
            FilledRectangleMarking(SideFUDartPoint)
            AddLineBP(SideWaistRightDart, WaistLeftDart)

            ' The centre panel's finish segment spans 3 - FWDart between the two dart pairs, which
            ' is 1.875 for FWDart 1.125.
            LastBtLength = LINELENGTH(SideWaistRightDart, WaistLeftDart)

            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            FilledRectangleMarking(SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistLeftDart)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            ' FSideWaist is moved to the finish line before it is measured, so gdFSideseamLength
            ' runs from the arm depth to the finish line.
            FSideWaist.Y = FrontFinLength
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(SideWaistLeftDart, FSideWaist)
            LastTopLength = LINELENGTH(SideWaistLeftDart, FSideWaist)
            ' The three segments add up to the front finish-line width; for example, 3 + 1.875 +
            ' 2.5 gives 7.375.
            gdFStWaistLen = LastSide + LastBtLength + LastTopLength

            dpP0.X = SideWaistLeftDart.X - 2
            dpP0.Y = FArmDepth.Y
            dpP1.X = SideWaistLeftDart.X - 2
            dpP1.Y = FrontFinLength + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = SideWaistRightDart.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel"
            DrawText(dpP0, 102)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 103)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(103, colUSSFront, True)
            ' The front centre panel takes the separate-pieces offset, and the side front goes 3
            ' units further along negative X.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)
            dpP0.X = dpP0.X - 3
            SeparatePieces(103, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the princess panel back as three pieces: the centre back on layer 104, the back
    ''' centre panel on 105 and the side back on 106. It mirrors the front: the second dart pair
    ''' sits 3 units toward +X, which is toward the side, and the three finish-line segments are
    ''' added into gdBStWaistLen.
    ''' </summary>
    Friend Sub DressPrincessPanelBack()
        Dim LastSide As Double = Nothing
        Dim LastBtLength As Double = Nothing
        Dim LastTopLength As Double = Nothing

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        FrontFinLength = FrontFinLength - udtSetting.Blousing
        BackFinLength = BackFinLength - udtSetting.Blousing
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = ((udtMeas.Cf) / 3) * 2
        BWDart = GetBackDartWidth(BWaist, BHip)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' The width from GetBackDartWidth is replaced by half the hip-to-waist difference; BHip 10
        ' and BWaist 7 give 1.125.
        BWDart = (BHip - 0.75) - BWaist
        BWDart = BWDart / 2

        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = BackFinLength
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = BackFinLength
        SideWaistLeftDart.X = (BUDartPoint.X + 3) - BWDart / 2
        SideWaistLeftDart.Y = BackFinLength
        SideWaistRightDart.X = (BUDartPoint.X + 3) + BWDart / 2
        SideWaistRightDart.Y = BackFinLength
        SideBUDartPoint.X = BUDartPoint.X + 3
        SideBUDartPoint.Y = BUDartPoint.Y

        DrawNecklineBack(BackFinLength, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        CalcBackShoulderDarts()

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' LastSide runs from the left waist dart to the centre back at -gdBodyWidth along the
        ' finish line.
        dpP0.X = -gdBodyWidth
        dpP0.Y = WaistLeftDart.Y
        AddLineBP(WaistLeftDart, dpP0)
        LastSide = LINELENGTH(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 1
        DrawGrainline(dpP0, dpP1)

        '''Dart Line on AdjacentSide back 2/27/12
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        FilledCircleMarking(ArmscyeTop)
        AddLineBP(WaistRightDart, SideWaistLeftDart)
        LastBtLength = LINELENGTH(WaistRightDart, SideWaistLeftDart)

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        ' The side waist is moved down to the finish line, and CalcBackArmDepth is run again, so
        ' BArmDepth is set against the finish-line side waist.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        '''Dart Line on AdjacentSide back 2/27/12 Rev
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistRightDart)

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If

        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(SideWaistRightDart, BSideWaist)
        LastTopLength = LINELENGTH(SideWaistRightDart, BSideWaist)
        gdBStWaistLen = LastSide + LastBtLength + LastTopLength

        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel"
        DrawText(dpP0, 105)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 106)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, True)
        ' The offsets step by 3 units: the side back gets the base offset, the centre panel goes 3
        ' further and the centre back 6 further. The first and last X values are kept in global
        ' fields.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(106, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(105, dpP0)
        dpP0.X = dpP0.X - 3
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Drafts a Victorian bodice front as four pieces: the centre front on layer 100, the front on
    ''' 101, the mid side front on 102 and the side front on 103. The waist dart angle is folded
    ''' into the side dart angle before the neckline and upper darts are drafted. The finish lengths
    ''' are set to -Blousing. BodiceVictorianBack is called at the end and reads BHip and
    ''' BackFinLength from here.
    ''' </summary>
    Friend Sub BodiceVictorianFront()
        Dim MidSide As Point2d = Nothing
        Dim MidSideWaist As Point2d = Nothing
        Dim MidFront As Point2d = Nothing
        Dim CenterWaist As Point2d = Nothing
        Dim BustInt As Point2d = Nothing
        Dim TPt As Point2d = Nothing

        Try
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = ((udtMeas.Cf) / 3) * 2

            ''''Calculate princess line bust dart
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' WaistLeftDart and WaistRightDart come from CalcBodiceSideBustDart. The angle between
            ' them at FUDartPoint is added to SideDartAngle, so DrawNecklineFront and
            ' CalcUpperFrontDarts receive the combined angle.
            CalcBodiceSideBustDart(WaistLeftDart, WaistRightDart, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt, BustInt, TPt)

            ' The side waist is reset to the hip less 0.75 at Y = 0 and is then moved along an arc
            ' from the left dart.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0
            ''''End of calculating princess line bust dart

            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeftDart, WaistRightDart)
            SideDartAngle = SideDartAngle + WaistDartAngle
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            FrontFinLength = -udtSetting.Blousing
            BackFinLength = -udtSetting.Blousing
            HemAllowance = udtSetting.SeamAll

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            Depth = ((udtMeas.Cf) / 3) * 2

            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            ' The side waist is placed at whatever front waist remains after the centre front
            ' span; FWaist 7 with WaistRightDart.X = -3 puts it 4 along the arc from
            ' WaistLeftDart. It is then turned by WaistDartAngle about FUDartPoint.
            LegLength = FWaist - Math.Abs(WaistRightDart.X)

            LocatePtArc(WaistLeftDart, dpP1, FSideWaist, LegLength, FSideWaist)

            LegLength = LINELENGTH(FUDartPoint, FSideWaist)
            LinePt(FUDartPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

            AddLineBP(FUDartPoint, gdpNeckBottom)
            ' MidFront lies halfway between the centre front and the right dart at the dart's
            ' height. It is where the centre front's curved style seam meets the waist.
            MidFront.X = WaistRightDart.X / 2
            MidFront.Y = WaistRightDart.Y
            dpP1.X = MidFront.X
            dpP1.Y = MidFront.Y + 0.25
            AddArcBP(FUDartPoint, dpP1, MidFront)
            Locate(FUDartPoint, gdpNeckBottom, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(FUDartPoint)
            AddLineBP(CenterWaist, MidFront)

            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = gdpNeckBottom.Y - 4
            gsPieceName = "Center Front"
            DrawStyleText(dpP0, 100)

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(gdpNeckTop, FUDartPoint)
            dpP1.X = MidFront.X
            dpP1.Y = MidFront.Y + 0.25
            AddArcBP(FUDartPoint, dpP1, MidFront)

            LegLength = LINELENGTH(FSideWaist, MidFront)
            ' WaistLeftDart is reused as the point a third of the way from MidFront toward the
            ' side waist; a distance of 6 gives 2. The front's shoulder-to-waist arc ends there.
            Locate(MidFront, FSideWaist, LegLength / 3, WaistLeftDart)
            ' The arc's through point is a quarter of a unit from ShoulderRight toward the neck,
            ' then swung by gdRAngle. That makes the curve leave the shoulder at an angle rather
            ' than along it.
            Locate(ShoulderRight, NeckPt, 0.25, P0)
            LinePt(ShoulderRight, P0, 0.25, -gdRAngle, P0)
            AddArcBP(ShoulderRight, P0, WaistLeftDart)

            FilledRectangleMarking(FUDartPoint)
            AddLineBP(WaistLeftDart, MidFront)

            dpP0.X = gdpNeckTop.X
            dpP0.Y = gdpNeckTop.Y - 0.5
            dpP1.X = gdpNeckTop.X
            dpP1.Y = FArmDepth.Y
            DrawGrainline(dpP0, dpP1)

            dpP0.X = gdpNeckTop.X - 1
            dpP0.Y = gdpNeckBottom.Y - 3
            gsPieceName = "Front"
            DrawText(dpP0, 101)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderPt, ShoulderRight)
            ' The same shoulder-to-waist arc is drawn on layer 102, so the mid side front shares
            ' that seam with the front.
            AddArcBP(ShoulderRight, P0, WaistLeftDart)

            LocateMidArc(ArmscyeBottom, LArmMid, FArmDepth, MidSide)

            ' MidSideWaist halves the waist between WaistLeftDart and FSideWaist. MidSide, midway
            ' along the lower armhole, is where the next style seam leaves the armhole.
            LocateMid(WaistLeftDart, FSideWaist, MidSideWaist)
            dpP1.X = MidSideWaist.X - 0.1
            dpP1.Y = MidSideWaist.Y + 0.25
            AddArcBP(MidSide, dpP1, MidSideWaist)
            AddLineBP(WaistLeftDart, MidSideWaist)

            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' The lower armhole is split a quarter past its midpoint measured from FArmDepth; an
            ' arc of 6 gives 3.25. If that point falls below MidSide, it is taken a quarter before
            ' the midpoint instead, at 2.75.
            LegLength = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            LocatePtArc(FArmDepth, LArmMid, ArmscyeBottom, LegLength / 2 + 0.25, P0)
            If P0.Y < MidSide.Y Then
                LocatePtArc(FArmDepth, LArmMid, ArmscyeBottom, LegLength / 2 - 0.25, P0)
            End If

            AddArcBP(MidSide, P0, ArmscyeBottom)

            dpP0.X = MidSide.X + 1
            dpP0.Y = gdpNeckTop.Y - 3
            dpP1.X = MidSide.X + 1
            dpP1.Y = FArmDepth.Y - 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = MidSide.X + 1
            dpP0.Y = gdpNeckBottom.Y - 3
            gsPieceName = "Mid Side Front"
            DrawText(dpP0, 102)

            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            ' LArmMid is rebuilt a quarter to the right of FArmDepth at the same height. It is the
            ' through point of the side front's short armhole arc from MidSide.
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            AddArcBP(MidSide, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            dpP1.X = MidSideWaist.X - 0.1
            dpP1.Y = MidSideWaist.Y + 0.25
            AddArcBP(MidSide, dpP1, MidSideWaist)
            Locate(FUDartPoint, gdpNeckTop, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            dpP0.X = FSideWaist.X - 0.05
            dpP0.Y = FSideWaist.Y + 0.25
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(MidSideWaist, FSideWaist)

            dpP0.X = MidSide.X + 1
            dpP0.Y = MidSide.Y - 2
            dpP1.X = MidSide.X + 1
            dpP1.Y = MidSideWaist.Y + 4
            DrawGrainline(dpP0, dpP1)

            dpP0.X = MidSide.X - 1
            dpP0.Y = MidSide.Y - 2
            gsPieceName = "Side Front"
            DrawText(dpP0, 103)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(103, colUSSFront, True)
            ' The three cut pieces get fixed offsets of 4, 8 and 12 units along negative X. The
            ' centre front on layer 100 is not moved.
            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
            dpP0.X = -8
            dpP0.Y = 0
            SeparatePieces(102, dpP0)
            dpP0.X = -12
            dpP0.Y = 0
            SeparatePieces(103, dpP0)

            ' The back is drafted inside this sub's Try, so an exception there is reported under
            ' this sub's name.
            BodiceVictorianBack()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the Victorian back as four pieces: the centre back on 104, the back on 107, the mid
    ''' side back on 105 and the side back on 106. It does not call GetHip or GetDressWaistLength,
    ''' so BHip and BackFinLength come from BodiceVictorianFront. The shoulder and armhole points
    ''' are turned about BUDartPoint by the back waist dart angle. giBBodySide is reset to 0 first.
    ''' </summary>
    Friend Sub BodiceVictorianBack()
        Dim MidSide As Point2d = Nothing
        Dim MidBack As Point2d = Nothing
        Dim MidBStyleline As Point2d = Nothing
        Dim CBWaist As Point2d = Nothing
        Dim BNeckPt1 As Point2d = Nothing
        Dim BNeckInt As Point2d = Nothing
        Dim uptY As Double = Nothing

        giBBodySide = 0

        '''' Get Waist Length
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = ((udtMeas.Cf) / 3) * 2
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The back arm depth is moved Armdrop units along the line toward the side waist before
        ' the armhole is calculated.
        Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)
        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' BNeckPt is placed 2 units from the shoulder point toward the neck. It is the top of the
        ' back's style seam.
        Locate(gdpBShldPt, gdpBNeckPt, 2, BNeckPt)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' BUDartPoint is raised to the armhole top before the dart angle is measured, so the turn
        ' pivots at that height.
        BUDartPoint.Y = ArmscyeTop.Y

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
        ' Each upper point is turned by -dAngle about BUDartPoint at its own distance from it.
        ' This moves the waist dart's width into the shoulder and armhole.
        dAngle = CalcAngle(BUDartPoint, WaistLeftDart, WaistRightDart)
        LegLength = LINELENGTH(BUDartPoint, BNeckPt)
        LinePt(BUDartPoint, BNeckPt, LegLength, -dAngle, BNeckPt)
        LegLength = LINELENGTH(BUDartPoint, ShoulderPt)
        LinePt(BUDartPoint, ShoulderPt, LegLength, -dAngle, ShoulderPt)
        LegLength = LINELENGTH(BUDartPoint, UarmMid)
        LinePt(BUDartPoint, UarmMid, LegLength, -dAngle, UarmMid)
        LegLength = LINELENGTH(BUDartPoint, ArmscyeTop)
        LinePt(BUDartPoint, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
        LegLength = LINELENGTH(BUDartPoint, LArmMid)
        LinePt(BUDartPoint, LArmMid, LegLength, -dAngle, LArmMid)
        LegLength = LINELENGTH(BUDartPoint, BArmDepth)
        LinePt(BUDartPoint, BArmDepth, LegLength, -dAngle, BArmDepth)

        LocateMid(BNeckPt, ShoulderPt, ShoulderLeft)
        dpP1.X = BSideWaist.X - 0.25
        dpP1.Y = BSideWaist.Y + 0.05
        ' The side waist is placed at the back waist remaining after the span from the centre back
        ' to the left dart. BWaist 7, gdBodyWidth 24 and WaistLeftDart.X -20 give 7 - 4 = 3 along
        ' the arc from WaistRightDart.
        LegLength = BWaist - (gdBodyWidth - Math.Abs(WaistLeftDart.X))
        LocatePtArc(WaistRightDart, dpP1, BSideWaist, LegLength, BSideWaist)

        ' The back neck depth is capped at 6 and written back into udtSetting, so the cap also
        ' holds for later drafts.
        If udtSetting.BNeckDepth > 6 Then udtSetting.BNeckDepth = 6
        uptY = udtMeas.Cb - udtSetting.BNeckDepth

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' The back neckline arc starts at the centre back at height Cb - BNeckDepth. P0 and P1
        ' form a vertical line at X = -(gdBodyWidth - BTorsoDartPosition / 2 - 1);
        ' BTorsoDartPosition 6 gives -20. FindArcInt crosses this line with the arc, and the
        ' crossing BNeckPt1 is where the centre back's curved seam meets the neckline.
        dpP0.X = -gdBodyWidth
        dpP0.Y = uptY
        dpP1.X = -(gdBodyWidth - (0.5))
        dpP1.Y = uptY
        P0.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition / 2) - 1)
        P0.Y = 0
        P1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition / 2) - 1)
        P1.Y = BUDartPoint.Y + 5
        Dim Ints As Long
        FindArcInt(P0, P1, dpP0, dpP1, BNeckPt, BNeckPt1, BNeckInt, Ints)

        LegLength = LENGTHOFARC(dpP0, dpP1, BNeckPt1)
        ' BNeckInt is placed a quarter past BNeckPt1 along the neck arc. If it lands on the
        ' centre-back side of BNeckPt1, it is measured again from the other end.
        LocatePtArc(dpP0, dpP1, BNeckPt, LegLength + 0.25, BNeckInt)
        If BNeckInt.X < BNeckPt1.X Then
            LocatePtArc(BNeckPt, dpP1, dpP0, -(LegLength + 0.25), BNeckInt)
        End If

        AddArcBP(dpP0, dpP1, BNeckPt1)

        ' MidBack is the centre back's waist end, one unit nearer the centre back than the
        ' neckline crossing line; BTorsoDartPosition 6 gives -21.
        MidBack.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition / 2))
        MidBack.Y = WaistLeftDart.Y
        dpP1.X = MidBack.X
        dpP1.Y = MidBack.Y + 0.25

        AddArcBP(BNeckPt1, dpP1, MidBack)
        CBWaist.X = -gdBodyWidth
        CBWaist.Y = 0
        AddLineBP(CBWaist, MidBack)

        dpP0.X = -(gdBodyWidth - (0.5))
        dpP0.Y = BNeckPt1.Y - 2
        gsPieceName = "Center Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP1.X = MidBack.X
        dpP1.Y = MidBack.Y + 0.25
        AddArcBP(BNeckPt1, dpP1, MidBack)
        AddLineBP(BNeckPt, ShoulderLeft)
        AddArcBP(BNeckPt1, BNeckInt, BNeckPt)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        ' MidBStyleline halves the waist between the centre back and the side waist. The back's
        ' and the mid side back's style seams end BWDart/2 either side of it.
        LocateMid(dpP0, BSideWaist, MidBStyleline)

        P0.X = MidBStyleline.X - BWDart / 2
        P0.Y = 0
        dpP1.X = P0.X
        dpP1.Y = P0.Y + 0.25
        AddArcBP(ShoulderLeft, dpP1, P0)

        AddLineBP(MidBack, P0)

        dpP0.X = BNeckPt1.X
        dpP0.Y = BNeckPt1.Y - 0.5
        dpP1.X = BNeckPt1.X
        dpP1.Y = BArmDepth.Y - 3
        DrawGrainline(dpP0, dpP1)

        dpP0.X = BNeckPt1.X + 0.5
        dpP0.Y = BNeckPt1.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 107)

        'Print name Mid side back
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(ShoulderPt, ShoulderLeft)
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

        P0.X = MidBStyleline.X + BWDart / 2
        P0.Y = 0
        dpP1.X = P0.X
        dpP1.Y = P0.Y + 0.25
        AddArcBP(ShoulderLeft, dpP1, P0)
        ' MidSide halves the waist between MidBStyleline and the side waist, and is forced onto Y
        ' = 0. The mid side back and the side back meet at this point.
        LocateMid(MidBStyleline, BSideWaist, MidSide)
        MidSide.Y = 0
        dpP1.X = MidSide.X
        dpP1.Y = MidSide.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, MidSide)
        AddLineBP(MidSide, P0)

        dpP0.X = MidBStyleline.X + 2
        dpP0.Y = BNeckPt1.Y - 0.5
        dpP1.X = MidBStyleline.X + 2
        dpP1.Y = BArmDepth.Y
        DrawGrainline(dpP0, dpP1)

        dpP0.X = MidBStyleline.X + 1.5
        dpP0.Y = BNeckPt1.Y - 0.5
        gsPieceName = "Mide Side Back"
        DrawText(dpP0, 105)

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        ''Rev 5/28/12
        dpP1.X = MidSide.X
        dpP1.Y = MidSide.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, MidSide)


        ' The side waist is moved to gdFSideseamLength from BArmDepth along the old side seam
        ' direction, so the back side seam has the front's length. gdpBSideWaist receives both
        ' coordinates.
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(MidSide, BSideWaist)

        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BNeckPt1.Y - 3
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BArmDepth.Y - 5
        DrawGrainline(dpP0, dpP1)

        dpP0.X = BArmDepth.X - 2.25
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Side Back"
        DrawText(dpP0, 106)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, True)
        ' Fixed offsets of 28, 24, 20 and 16 units along negative X separate the four back pieces.
        dpP0.X = -28
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        dpP0.X = -24
        dpP0.Y = 0
        SeparatePieces(107, dpP0)
        dpP0.X = -20
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        dpP0.X = -16
        dpP0.Y = 0
        SeparatePieces(106, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts an off-shoulder armscye princess front as a centre front on layer 100 and a side
    ''' front on 102. The neckline and shoulder come from the off-shoulder calls, which return
    ''' NeckPt and ShoulderPt. udtStyle.BDarts then picks which back sub to draft (6, 5 or any other
    ''' value), inside this sub's Try. A belt front is added when ULength is 2, and giFBodySide is
    ''' reset to 0 first.
    ''' </summary>
    Friend Sub DressOffShoulderArmscyePrincessFront()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            '''Get Waist Length
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            FWDart = GetFrontDartWidth(FWaist, FHip)

            HemAllowance = udtSetting.SeamAll
            Depth = ((udtMeas.Cf) / 3) * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' if you add/subtract waist/hip length from the front, do the same on the
            ' back.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)

            FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, FrontFinLength, 100, colUFront)

            ' The armhole top is set from the chest width and chest level. Its Y is midway between
            ' the arm depth and Cf, plus FChestLevel and the cup adjustment; Cf 15 gives Depth 10
            ' and a base Y of 12.5.
            ArmscyeTop.X = (gdpFShldPt.X + 0.375) - udtSetting.FChestWidth
            ArmscyeTop.Y = (((udtMeas.Cf) - Depth) / 2) + Depth + (udtSetting.FChestLevel) + BustAdj * 2
            ' UarmMid is a quarter of a unit from the shoulder toward the armhole top, lowered by
            ' 0.05. That gives the short upper armhole a slight curve.
            Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
            UarmMid.Y = UarmMid.Y - 0.05
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            AddLineBP(NeckPt, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            AddLineBP(ArmscyeTop, FUDartPoint)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            FSideWaist.Y = FrontFinLength

            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X
            End If

            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            '''FWaistLen for offshoulder bodice front (draft version)
            gdFWaistLength = FWaist

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

            ' BDarts 6 pairs this front with the off-shoulder armscye princess back and 5 with the
            ' off-shoulder princess back. Any other value uses DressOffShoulderBack.
            Select Case udtStyle.BDarts
                Case 6
                    DressOffShoulderArmscyePrincessBack()
                Case 5
                    DressOffShoulderPrincessBack()
                Case Else
                    DressOffShoulderBack()
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the off-shoulder armscye princess back: a centre back on 104 and a side back on 105,
    ''' split by an arc from the armhole top to BUDartPoint. BackOffShoulderNeckline supplies NeckPt
    ''' and ShoulderPt, and gdFSideseamLength comes from the front through CalcBackArmDepth.
    ''' </summary>
    Friend Sub DressOffShoulderArmscyePrincessBack()

        giBBodySide = 0

        '''Get Waist Length
        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        HemAllowance = udtSetting.SeamAll
        Depth = ((udtMeas.Cf) / 3) * 2

        ' if you add/subtract waist/hip length from the front, do the same on the
        ' back.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' With no torso darts, the side waist is set at the plain back waist from the centre back;
        ' gdBodyWidth 24 and BWaist 7 give -17.
        If udtStyle.NumBTorsoDarts = 0 Then BSideWaist.X = -(gdBodyWidth - BWaist)

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        UarmMid.X = ((gdpBShldPt.X) - 0.5) + udtSetting.BChestWidth
        UarmMid.Y = ((gdpBShldPt.Y) - 0.75) + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X - 0.01
        ' The armhole top's Y is midway between the shoulder and the arm depth, plus BChestLevel;
        ' 16 and 10 give 13.
        ArmscyeTop.Y = (gdpBShldPt.Y) - (((gdpBShldPt.Y) - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        ' The neck-to-shoulder arc passes through a point a quarter from ShoulderPt toward
        ' gdpBShldPt, raised by 0.05.
        Locate(ShoulderPt, gdpBShldPt, 0.25, P2)
        P2.Y = P2.Y + 0.05
        AddArcBP(NeckPt, P2, ShoulderPt)
        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
        UarmMid.Y = UarmMid.Y - 0.05

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1
        ' The style arc from the armhole top to BUDartPoint bends through a point a quarter left
        ' of and a tenth below the top. It is drawn again on layer 105 for the side back.
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        FilledCircleMarking(ArmscyeTop)
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' Only the first assignment depends on WaistFit. gdpBSideWaist.X is updated from
        ' BSideWaist.X in every case.
        If udtStyle.WaistFit = 2 Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()

        '''FWaistLen for offshoulder bodice front (draft version)
        gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        If udtStyle.ULength = 2 Then
            BeltBack()
        End If

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)

        gdSideBackXOffset = dpP0.X
        ' Here the centre back is separated 4 units beyond the side back, not 3.
        dpP0.X = dpP0.X - 4
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Drafts an off-shoulder princess front. The style seam runs from the neckline crossing
    ''' NeckInt2 through FUDartPoint to the right waist dart. The side front's matching seam starts
    ''' at NeckInt1. The swung shoulder point goes into FUDartPoint2, so ShoulderPt keeps its place
    ''' for the shoulder line and armhole. The back sub is chosen from BDarts as in the armscye
    ''' variant.
    ''' </summary>
    Friend Sub DressOffShoulderPrincessFront()
        Dim FUDartPoint2 As Point2d = Nothing

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            '''Get Waist Length
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            FWDart = GetFrontDartWidth(FWaist, FHip)

            HemAllowance = udtSetting.SeamAll
            Depth = ((udtMeas.Cf) / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' if you add/subtract waist/hip length from the front, do the same on the
            ' back.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            '''fix on armscyepoints

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            ' The shoulder point swung by the dart angle is kept in the local FUDartPoint2. It is
            ' passed to the off-shoulder neckline with ShoulderLeft and ShoulderRight.
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, FUDartPoint2)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            FrontPrincessOffShoulderNeckline(FUDartPoint2, ShoulderLeft, ShoulderRight, BustAdj, NeckPt, ShoulderPt, FrontFinLength, NeckInt1, NeckInt2)

            AddLineBP(NeckInt2, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)

            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            ' A notch marks the right waist dart, pointing a quarter of a unit in +X.
            DrawNotch(WaistRightDart, dpP1)

            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The centre front's finish line runs from the right waist dart to X = 0 at the dart's
            ' height.
            dpP0.X = 0
            dpP0.Y = WaistRightDart.Y
            AddLineBP(WaistRightDart, dpP0)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            ' UarmMid is rebuilt from the unswung ShoulderPt and the swung armhole top, a quarter
            ' along and 0.05 lower, before the upper armhole is drawn.
            Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
            UarmMid.Y = UarmMid.Y - 0.05
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(NeckInt1, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            FSideWaist.Y = FrontFinLength

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ''Rev 6/28/12
            FSideWaist.Y = FrontFinLength
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X
            End If
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            ' The grainline is extended by CfWaistDepth below the finish line.
            dpP1.Y = FrontFinLength + udtSetting.CfWaistDepth + 3
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            '''FWaistLen for offshoulder bodice front (draft version)
            gdFWaistLength = FWaist

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

            Select Case udtStyle.BDarts
                Case 6
                    DressOffShoulderArmscyePrincessBack()
                Case 5
                    DressOffShoulderPrincessBack()
                Case Else
                    DressOffShoulderBack()
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the off-shoulder princess back: a centre back on 104 and a side back on 105. Straight
    ''' style lines run from NeckInt1 and NeckInt2, returned by BackPrincessOffShoulderNeckline,
    ''' down to BUDartPoint. CalcBackArmDepth is run three times as the side waist changes, and
    ''' sheath back waist darts are added when torso darts are set.
    ''' </summary>
    Friend Sub DressOffShoulderPrincessBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        '''Get Waist Length
        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = ((udtMeas.Cf) / 3) * 2
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' if you add/subtract waist/hip length from the front, do the same on the
        ' back.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        CalcBackShoulderDarts()
        BackPrincessOffShoulderNeckline(BUDartPoint, NeckPt, ShoulderPt, BackFinLength, NeckInt1, NeckInt2)
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        UarmMid.X = ((gdpBShldPt.X) - 0.5) + udtSetting.BChestWidth
        UarmMid.Y = ((gdpBShldPt.Y) - 0.75) + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X - 0.01
        ' The armhole top's Y is midway between the shoulder and the arm depth as last
        ' recalculated, plus BChestLevel.
        ArmscyeTop.Y = (gdpBShldPt.Y) - (((gdpBShldPt.Y) - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        AddLineBP(NeckInt1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength
        ' The side waist is moved to the finish line, and the arm depth is recalculated against it
        ' before the side seam is drawn.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        AddLineBP(ShoulderPt, NeckPt)
        AddLineBP(NeckInt2, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        AddLineBP(ShoulderPt, ArmscyeTop)
        ' The upper back armhole is a straight line here, so gdBArmTop is its straight length.
        gdBArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        FilledCircleMarking(BUDartPoint)
        If udtStyle.WaistFit = 2 Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BArmDepth.Y
        dpP1.X = BUDartPoint.X + 1
        ' The grainline runs from the arm depth down past the finish line by CbWaistDepth plus 3.
        dpP1.Y = BackFinLength + udtSetting.CbWaistDepth + 3
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()

        '''FWaistLen for offshoulder bodice front (draft version)
        gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        ' Sheath back waist darts are added only when the style has back torso darts.
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        If udtStyle.ULength = 2 Then
            BeltBack()
        End If


        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        ' The centre back is separated 4 units beyond the side back, and both X values are kept in
        ' global fields.
        dpP0.X = dpP0.X - 4
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
End Module
