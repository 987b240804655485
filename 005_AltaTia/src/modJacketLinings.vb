' Draws lining and facing pattern pieces into the active CAD drawing for shoulder-princess,
' dartless and box jackets, capelets and capes. Each routine reads body measurements from udtMeas,
' settings from udtSetting and style choices from udtStyle, and builds points in one coordinate
' frame: centre front at X 0, the side toward negative X, the back centre at -gdBodyWidth and, for
' the jackets, the waist dart ends at Y 0. Fronts are drawn on layers 129 and 177 and backs on
' layers 178 and 139. Each routine then adds seam allowances when SeamAll is positive, writes
' labels through gsPieceName and shifts one piece clear with SeparatePieces. The jacket front
' routines store the shoulder length in gdFShLth and then call their back routine, which cuts the
' back shoulder to that length. All routines share the module fields, so values persist from one
' call to the next.
Option Strict Off
Option Explicit On

Module modJacketLinings

    Private FCenterHem As modStructures.Point2d
    Private BCenterHem As modStructures.Point2d
    ''' <summary>
    ''' Facing width measured along the shoulder from the neck point. Where the clamp is applied it
    ''' is at most half the shoulder minus 0.25: a 5 shoulder with FacingWidth 3 gives 2.25.
    ''' </summary>
    Private dFacingWidth As Double
    Private FShHt As Double
    Private CbWaist As Double
    Private FSideHem As modStructures.Point2d
    Private MidChest As modStructures.Point2d
    Private YokeDepth As Double
    Private FExtension As Double
    Private BExtension As Double
    Private Cb As Double
    Private BSideHem As modStructures.Point2d
    Private BArmscyeTop As modStructures.Point2d
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private BLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Upper front dart point filled by GetFrontDartPoint. The princess front uses it as the pivot
    ''' for every side-front point it moves by SideDartAngle.
    ''' </summary>
    Private FUDartPoint As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private NeckInt1 As modStructures.Point2d
    Private NeckInt2 As modStructures.Point2d
    Private OldShoulderPt As modStructures.Point2d
    Private lReturnVal As Long
    Private BackFinLength As Double
    Private BUDartPoint As modStructures.Point2d
    Private UarmMid As modStructures.Point2d
    Private ArmscyeTop As modStructures.Point2d
    Private FSideHip As modStructures.Point2d
    Private XOffset As Double
    Private yOffset As Double
    Private BNeckPt As modStructures.Point2d
    Private MidFStyleline As modStructures.Point2d
    Private MidBStyleline As modStructures.Point2d
    Private MidBWaist As modStructures.Point2d
    Private MidFWaist As modStructures.Point2d
    Private MidWaist As modStructures.Point2d
    Private MidSideTop As modStructures.Point2d
    Private MidSideBottom As modStructures.Point2d
    Private dPanelAngle As Double
    Private DartPt As modStructures.Point2d
    ''' <summary>
    ''' Angle from CalcAngle on FUDartPoint, SideTop and SideBottom. LinePt applies it to shift the
    ''' side-front armhole and shoulder points.
    ''' </summary>
    Private SideDartAngle As Double
    Private BWaistDart As Double
    Private FArmDepth As modStructures.Point2d
    Private BXDiff As Double
    Private BYDiff As Double
    Private FLDartPoint As modStructures.Point2d
    Private ArmscyeBottom As modStructures.Point2d
    Private ShoulderLeft As modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d
    Private WaistLeftDart As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private WaistDartAngle As Double
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private TopLength As Double
    Private BotLength As Double
    Private SideTopLength As Double
    Private SideBottomLength As Double
    Private SideDartCenter As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d
    Private FWDart As Double
    Private FWDart2 As Double
    Private FHip As Double
    Private BHip As Double
    Private dFSideseamLength As Double
    ''' <summary>
    ''' Scratch points for notches, seam lines, grainlines, text positions and piece offsets.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private ArmShelf As Double
    Private FChest As Double
    Private Cwd As Double
    ''' <summary>
    ''' Passed to GetSkirtFinLength and the neckline routines. Each routine also sets it to
    ''' udtSetting.SeamAll.
    ''' </summary>
    Private HemAllowance As Double
    Private FSw As Double
    ''' <summary>
    ''' Armhole depth: Cb * 0.44 for jackets (Cb 16 gives 7.04) and 2 less for capelet and cape. The
    ''' jacket routines subtract it and Armdrop from Cf to get the arm-depth Y.
    ''' </summary>
    Private Depth As Double
    Private Chest As Double
    Private BChest As Double
    Private FWaist As Double
    Private FSideWaist As modStructures.Point2d
    Private DartAngle As Double
    ''' <summary>
    ''' Scratch distance, reset before each LinePt or Locate call that uses it.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Scratch points for dart-leg marks and arc middle points.
    ''' </summary>
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d
    ''' <summary>
    ''' Y of the finished front hem. It comes from GetSkirtFinLength in the jacket routines, is
    ''' -FinLength in the box jacket and cape, and equals Depth in the capelet.
    ''' </summary>
    Private FrontFinLength As Double
    Private SideFUDartPoint As modStructures.Point2d
    Private SideBUDartPoint As modStructures.Point2d
    Private SideWaistRightDart As modStructures.Point2d
    Private SideWaistLeftDart As modStructures.Point2d
    ''' <summary>
    ''' Facing edge points shared by front and back code. Each back pass overwrites them, so the
    ''' front values are gone once it runs.
    ''' </summary>
    Private FacingTopPt As modStructures.Point2d
    Private FacingMidPt As modStructures.Point2d
    Private FacingBotPt As modStructures.Point2d
    Private Bsw As Double
    Private BShHt As Double
    Private Int1 As modStructures.Point2d
    Private BWDart As Double
    Private BWDart2 As Double
    Private BustAdj As Double
    Private BWaist As Double
    Private dAngle As Double

    ''' <summary>
    ''' Drafts a front lining split at a shoulder princess seam. Layer 129 gets the centre piece
    ''' bounded by the neck, ShoulderRight, the dart point and WaistRightDart; layer 177 gets the
    ''' side piece with the shifted shoulder, the armhole and the side seam. The shoulder length is
    ''' stored in gdFShLth for the back, then the skirt, seams, labels and piece offset are added
    ''' and JacketLiningBack drafts the back. Any exception, including one raised in
    ''' JacketLiningBack, is reported through GeneralError.
    ''' </summary>
    Friend Sub JacketLiningShoulderPrincessFront()
        Try
            ' The outline calls below take no layer argument, so this layer holds for them until
            ' the switch to layer 177.
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' SideDartAngle is taken before GetFrontSideWaist recomputes FSideWaist.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' The waist dart ends sit half this width either side of FUDartPoint.X at Y 0. Width 1
            ' with a dart X of -4 gives -3.5 and -4.5.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            HemAllowance = udtSetting.SeamAll
            ' Arm depth X is -FChest and Y is Cf - Cb*0.44 - Armdrop. With Cb 16, Cf 15 and
            ' Armdrop 1 that is 15 - 7.04 - 1 = 6.96.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            ' NeckPt and ShoulderPt are copied from gdpFNeckPt and gdpFShldPt only after the
            ' neckline call. Because the X and Y values are copied, later edits here leave those
            ' globals unchanged.
            LiningNecklines(FrontFinLength, BackFinLength, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength first raises the shoulder end by 0.25. Locate then gets
            ' the negated ShoulderLength, measured from the shoulder toward the neck, and gdFShLth
            ' records the resulting neck-to-shoulder length for the back.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'upper shoulder
            UarmMid.X = ShoulderPt.X + 0.125
            ' Upper armhole control point: 0.125 toward centre front and 0.75 below the shoulder
            ' end.
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop sits halfway between shoulder height and arm-depth height, moved by
            ' FChestLevel. With shoulder Y 16 and arm depth 7 it is 16 - 4.5 = 11.5 before the
            ' level offset.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ArmscyeBottom.X = ArmscyeTop.X
            ' ArmscyeBottom starts as a copy so LinePt can write the shifted point into it.
            ' Meanwhile ArmscyeTop still holds the unshifted point used for LArmMid.
            ArmscyeBottom.Y = ArmscyeTop.Y
            'Lower Shoulder
            LArmMid.X = ArmscyeTop.X
            ' LArmMid is placed 0.25 below the unshifted ArmscyeTop and is shifted on its own
            ' below.
            LArmMid.Y = ArmscyeTop.Y - 0.25
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' ShoulderRight lies along the shoulder, half its length plus ShoulderDartPos from the
            ' neck: a 5 shoulder with position 0.5 gives 3. It is the centre-piece end of the
            ' shoulder dart.
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' LinePt recomputes each side-front point from FUDartPoint, using that point's own
            ' distance to FUDartPoint and SideDartAngle, so the armhole, arm-depth and shoulder
            ' points move together about the dart point. ShoulderRight's result goes to
            ' ShoulderLeft, giving the side piece its own dart end.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ' ArmscyeTop takes the shifted point so both armhole branches below start from the
            ' same place.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' Centre piece outline: neck to the shoulder dart, down the dart leg to FUDartPoint,
            ' then to the right waist dart end.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            ' Notch at the waist dart end, drawn toward a point 0.25 toward centre front.
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            ' Marks 2 along each seam from FUDartPoint, matched by the side piece's P0 and P1
            ' below.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' Lines from here on go to the side-front layer 177.
            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)
            AddLineBP(ShoulderLeft, ShoulderPt)
            ' Armhole type 3 draws the armhole in one call. Other types split it at ArmscyeTop and
            ' ArmscyeBottom and use LArmMid for the lower part.
            Dim iArmholeType As Integer = udtStyle.ArmholeType
            If iArmholeType = 3 Then
                DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            Else
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)
            End If
            ' Side piece seam: straight lines from ShoulderLeft and WaistLeftDart to marks 2 from
            ' the dart point, joined by an arc through P2, which is 1.75 along the waist leg.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            ' Mirror of the right notch, pointing 0.25 toward the side.
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)

            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' WaistFit 1 or 2 draws the side seam from arm depth to FSideWaist. WaistFit 3 keeps
            ' FSideWaist's Y but moves its X under FArmDepth before the skirt uses it. Other
            ' values draw no bodice side seam.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                AddLineBP(FArmDepth, FSideWaist)
            ElseIf udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            'add grain marking
            dpP0.X = FArmDepth.X + 3
            ' Grainline 3 in from the arm-depth point, running from arm-depth height down to 3
            ' above FrontFinLength.
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' The skirt continues both pieces below the waist from the dart ends and FSideWaist.
            DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            ' Seam allowances are added per layer only after every outline of that layer is drawn.
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)
            'add annotation
            dpP0.X = ShoulderRight.X + 2
            ' gsPieceName is a shared global read by the text call, so it is set immediately
            ' before each label.
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            modText.DrawStyleText(dpP0, 129)
            'side
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Side Front"
            DrawText(dpP0, 177)
            'OFFSET FACING AND SIDE FACING
            GetSeparatePiecesFrontOffset(dpP0)
            ' Only the side-front layer is moved by the front offset; the centre piece stays where
            ' it was drawn.
            SeparatePieces(177, dpP0)
            ' The back comes last because it cuts its shoulder to the gdFShLth set above.
            JacketLiningBack()
        Catch ex As Exception

            Dim sProcName As String
            ' The method name comes from reflection so the error report names this routine.
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Drafts the back facing on layer 178 and the back lining on layer 139 for the jacket fronts.
    ''' It reuses gdFShLth from the front just drafted as the back shoulder length and draws the
    ''' neck facing curve on both layers. It then adds the armhole, side seam, skirt, seams, labels
    ''' and offsets. It has no error handler, so when a front routine calls it, failures reach that
    ''' routine's Catch.
    ''' </summary>
    Friend Sub JacketLiningBack()
        giBBodySide = 0 'back bodice
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        HemAllowance = udtSetting.SeamAll
        Cwd = udtSetting.FTorsoDartPosition
        Depth = udtMeas.Cb * 0.44
        ' Back arm-depth X is measured from the back centre at -gdBodyWidth: body width 20 and
        ' BChest 9 give -11. Y matches the front formula.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        Dim pNck As modStructures.Point2d
        pNck.X = gdpBNeckPt.X
        pNck.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back shoulder is cut to the front length gdFShLth along the neck-to-shoulder line,
        ' so both shoulders have the same length.
        Locate(pNck, ShoulderPt, gdFShLth, ShoulderPt)
        'upper shoulder
        UarmMid.X = ShoulderPt.X - 0.125
        ' Mirror of the front: the back control points step 0.125 and 0.25 the other way in X and
        ' use BChestWidth and BChestLevel.
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        Dim iFDarts As Integer = udtStyle.FDarts
        ' FDarts 1 or 2 makes the facing exactly half the shoulder. Otherwise it is FacingWidth,
        ' capped at half the shoulder minus 0.25.
        If (iFDarts = 1 Or iFDarts = 2) Then
            dFacingWidth = gdFShLth / 2
        ElseIf gdFShLth / 2 - 0.25 < udtSetting.FacingWidth Then
            dFacingWidth = gdFShLth / 2 - 0.25
        Else
            dFacingWidth = udtSetting.FacingWidth
        End If

        Locate(pNck, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(pNck, FacingTopPt)
        Dim iBNeckline As Integer = udtStyle.BNeckline
        ' Back necklines 10 and 11 end the facing FacingWidth below Cb at the back centre. Other
        ' necklines drop it further by BNeckDepth.
        If (iBNeckline = 10 Or iBNeckline = 11) Then
            FacingBotPt.X = -gdBodyWidth
            FacingBotPt.Y = udtMeas.Cb - udtSetting.FacingWidth
        Else
            FacingBotPt.X = -gdBodyWidth
            FacingBotPt.Y = udtMeas.Cb - udtSetting.FacingWidth - udtSetting.BNeckDepth
        End If
        ' The arc's middle point sits 0.25 in from the back centre at facing-bottom height.
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        ' The same facing arc is drawn again on layer 139 so the lining piece shares the facing's
        ' edge.
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        DrawBackArmhole(pNck, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)
        Dim iWaistFit As Integer = udtStyle.WaistFit
        ' WaistFit 1 or 2 draws a side seam to BSideWaist. Any other value puts BSideWaist on
        ' BArmDepth before DrawLiningBackSkirt uses it.
        If iWaistFit = 1 Or iWaistFit = 2 Then
            AddLineBP(BArmDepth, BSideWaist)
        Else
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        End If
        DrawLiningBackSkirt(BSideWaist, BHip)
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(178, colFacingSideBack, True)
        'facing
        dpP0.X = -gdBodyWidth + 1
        ' The facing label sits 1 in from the back centre and 2 above the facing bottom.
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 178)
        'lining
        dpP0.X = -gdBodyWidth + 3
        ' The lining label height is Depth + 2, not a height from the arm-depth formula.
        dpP0.Y = Depth + 2
        gsPieceName = "Lining Back"
        DrawText(dpP0, 139)
        'OFFSET FACING AND SIDE FACING
        GetSeparatePiecesBackOffset(dpP0)
        ' Layer 139 moves by the back offset. Layer 178 keeps that X but uses Y 3.
        SeparatePieces(139, dpP0)
        dpP0.Y = 3
        SeparatePieces(178, dpP0)
    End Sub
    ''' <summary>
    ''' Drafts a dartless front: a straight-edged facing on layer 129 and the front lining on layer
    ''' 177, both drawing the facing edge lines. The side seam length goes to gdFSideseamLength and
    ''' the shoulder length to gdFShLth. The routine ends with JacketLiningBack, and exceptions from
    ''' either part go to GeneralError.
    ''' </summary>
    Friend Sub JacketLiningNoDartsFront()
        Try
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            Dim FLD As Double = 0
            Dim BLD As Double = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, FLD, BLD, HemAllowance)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            HemAllowance = udtSetting.SeamAll
            ' The side seam length is measured before the HemlineSweep branch may move FSideWaist.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            LiningNoDartNecklines(FrontFinLength, BackFinLength, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'upper shoulder
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            'lower shoulder
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' A Rounded hem text forces a facing width of 3 with no cap. Other hem shapes cap
            ' FacingWidth at half the shoulder minus 0.25.
            Select Case udtStyleText.HemShape
                Case "Rounded"
                    dFacingWidth = 3
                Case Else
                    If gdFShLth / 2 - 0.25 < udtSetting.FacingWidth Then
                        dFacingWidth = gdFShLth / 2 - 0.25
                    Else
                        dFacingWidth = udtSetting.FacingWidth
                    End If
            End Select
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            ' The facing edge runs from FacingTopPt to a point dFacingWidth from centre front at
            ' FUDartPoint's height, then straight down to the hem at FrontFinLength.
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            ' The same edge lines are repeated on layer 177 so the lining's centre edge matches
            ' the facing.
            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)
            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, FArmDepth, ArmShelf, UarmMid, ArmscyeTop, ArmscyeBottom)

            ' HemlineSweep 1 draws a straight side seam. HemlineSweep 2 with WaistFit 3 moves
            ' FSideWaist onto the arm-depth point. Other combinations keep FSideWaist from
            ' GetFrontSideWaist.
            Select Case udtStyle.HemlineSweep
                Case 1
                    AddLineBP(FArmDepth, FSideWaist)
                Case 2
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y
                    End If
            End Select
            DrawLiningFrontSkirt(FacingBotPt, FSideWaist, FHip)
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)
            'add annotation
            dpP0.X = -2
            ' The facing label goes at X -2, just inside centre front, 1 below arm depth.
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)
            ' Only lining layer 177 is offset; then the back is drafted using the gdFShLth set
            ' above.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(177, dpP0)
            JacketLiningBack()
        Catch ex As Exception

            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Drafts a capelet's front and back facings and linings in one pass, with no separate back
    ''' routine. Depth is 2 less than the jacket depth and also serves as the hem height, so the
    ''' lining hem is level with the arm-depth point. A local FChest hides the module field, leaving
    ''' that field unchanged.
    ''' </summary>
    Friend Sub CapeletLining()
        Dim FChest As Double

        Try
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            Depth = udtMeas.Cb * 0.44 - 2

            ' Quarter chest with ease plus 0.5, then a quarter more for the front width: ChestCir
            ' 36 and ease 4 give 10.5 and an FChest of 13.125.
            Chest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 0.5
            FChest = Chest + (Chest / 4)
            FrontFinLength = Depth
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth
            HemAllowance = udtSetting.SeamAll
            ' Both fin lengths passed to the neckline call are the capelet hem height.
            LiningNoDartNecklines(FrontFinLength, FrontFinLength, HemAllowance)
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            'new neckline
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth
            dFacingWidth = udtSetting.FacingWidth
            dpP1.X = -(FChest - 0.25)
            dpP1.Y = Depth + 1
            ' LocatePtArc gets NeckPt, a point 0.25 inside the chest width and 1 above Depth, and
            ' FArmDepth, with dFacingWidth as the distance for FacingTopPt.
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            ' The facing edge drops straight from FacingTopPt to a hem point dFacingWidth from
            ' centre front.
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingTopPt, FacingBotPt)

            'straight center hemline
            FCenterHem.X = 0
            ' The facing hem runs from centre front at X 0 to the facing bottom at the same
            ' height.
            FCenterHem.Y = FrontFinLength
            DrawHemline(FCenterHem, FacingBotPt)
            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)
            AddLineBP(FacingTopPt, FacingBotPt)
            dpP1.X = -(FChest - 0.25)
            dpP1.Y = Depth + 1
            ' A second point found at dFacingWidth + 0.25 is the middle of the arc from
            ' FacingTopPt to FArmDepth that forms the lining's outer edge.
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth + 0.25, P0)
            AddArcBP(FacingTopPt, P0, FArmDepth)
            ' FArmDepth.Y equals FrontFinLength here, so this lining hem is level.
            DrawHemline(FArmDepth, FacingBotPt)

            If udtSetting.SeamAll > 0 Then DrawLiningStraightFrontHemline(FacingBotPt, FArmDepth)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)
            'add annotation
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)
            dpP0.X = -3
            dpP0.Y = 0
            ' The front lining moves 3 toward the side with no vertical shift.
            SeparatePieces(177, dpP0)

            gActiveCAD.SetLayer(-1, 178)
            gActiveCAD.SetColor(-1, colFacingSideBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y

            ' The back arm depth sits FChest - 0.5 from the back centre. The helper point for the
            ' arc is 0.25 nearer the back centre and 1 higher.
            BArmDepth.X = -(gdBodyWidth - (FChest - 0.5))
            BArmDepth.Y = Depth
            dpP1.X = -(gdBodyWidth - (FChest - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingBotPt.X = -gdBodyWidth
            ' The back facing ends at the back centre, BNeckDepth plus FacingWidth below Cb.
            FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
            FacingMidPt.X = FacingBotPt.X + 0.25
            FacingMidPt.Y = FacingBotPt.Y
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            'arm
            gActiveCAD.SetLayer(-1, 139)
            gActiveCAD.SetColor(-1, colFacingBack)
            dpP1.X = -(gdBodyWidth - (FChest - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, dFacingWidth + 0.25, P0)
            AddArcBP(FacingTopPt, P0, BArmDepth)
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            'add straight hem
            BCenterHem.X = -gdBodyWidth
            ' The back hem reuses the front hem height and runs from arm depth to the back centre.
            BCenterHem.Y = FrontFinLength
            DrawHemline(BArmDepth, BCenterHem)

            If udtSetting.SeamAll > 0 Then DrawStraightBackHemline(BArmDepth)
            If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(178, colFacingSideBack, True)
            'facing
            dpP0.X = -gdBodyWidth + 1
            dpP0.Y = FacingBotPt.Y + 1
            gsPieceName = "Facing Back"
            DrawText(dpP0, 178)
            'lining
            dpP0.X = -gdBodyWidth + 2
            dpP0.Y = Depth
            gsPieceName = "Lining Back"
            DrawText(dpP0, 139)
            'OFFSET FACING AND SIDE FACING
            GetSeparatePiecesBackOffset(dpP0)
            ' Same offsets as JacketLiningBack: layer 139 by the back offset, layer 178 at that X
            ' with Y 3.
            SeparatePieces(139, dpP0)
            dpP0.Y = 3
            SeparatePieces(178, dpP0)
        Catch ex As Exception

            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Drafts a box jacket front: a facing on layer 129 and a lining on layer 177, with the hem at
    ''' -FinLength and a straight side seam dropped from the arm depth. Both pieces take their hem
    ''' from the same branch chain, then get hem seam lines, labels and seams. BoxJacketLiningBack
    ''' drafts the back.
    ''' </summary>
    Friend Sub BoxJacketLiningFront()
        Try
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Dim dBackExtension As Double = 0
            GetExtensions(FExtension, dBackExtension)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            ' The hem lies FinLength below the waist line at Y 0.
            FrontFinLength = -udtSetting.FinLength
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            LiningNoDartNecklines(FrontFinLength, FrontFinLength, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' Unlike the other fronts, the shoulder is changed only when ShoulderLength is
            ' positive. It is then raised by half that length after Locate, so a ShoulderLength of
            ' 1 raises it 0.5.
            If udtSetting.ShoulderLength > 0 Then
                Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
                ShoulderPt.Y = ShoulderPt.Y + (udtSetting.ShoulderLength / 2)
            End If
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                dFacingWidth = (gdFShLth / 2) - 0.25
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If

            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)

            ' Centre-front hem chain. A nonzero CfExtension draws an arc from CfExtension below
            ' the hem at X 0, through a point 0.25 toward the side, to the facing bottom. HemShape
            ' 6 draws a straight line. UClosure 11 draws two lines meeting at X -BustPoint,
            ' FrontHemDepth below the hem, the first starting at (FExtension, 0).
            If Not (udtSetting.CfExtension = 0) Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = -0.25
                dpP1.Y = FrontFinLength - udtSetting.CfExtension
                AddArcBP(dpP0, dpP1, FacingBotPt)
            ElseIf udtStyle.HemShape = 6 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                AddLineBP(dpP0, FacingBotPt)
            ElseIf udtStyle.UClosure = 11 Then
                dpP0.X = FExtension
                dpP0.Y = 0
                dpP1.X = -udtMeas.BustPoint
                dpP1.Y = FrontFinLength - udtSetting.FrontHemDepth
                AddLineBP(dpP0, dpP1)
                AddLineBP(FacingBotPt, dpP1)
            Else
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                DrawHemline(dpP0, FacingBotPt)
            End If

            ' Facing hem seam: a line HemWidth below the hem from centre front to SeamAll beyond
            ' the facing edge, closed by a vertical at that end. It is skipped when the hem text
            ' is Rounded.
            If udtSetting.SeamAll > 0 Then
                If udtStyleText.HemShape <> "Rounded" Then
                    dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If

            End If
            ' The facing edge lines and the rest of the shoulder go on layer 177 so the lining
            ' shares the facing edge.
            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)
            'upper shoulder
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            'Lower Shoulder
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, FArmDepth, ArmShelf, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' Box side seam: straight down from the arm depth to the hem height at the same X.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            AddLineBP(FArmDepth, FSideWaist)

            ' The lining hem uses the same branch chain as the facing but ends at FSideWaist. Its
            ' HemShape 6 line starts at X -3 instead of centre front.
            If Not (udtSetting.CfExtension = 0) Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = -0.25
                dpP1.Y = FrontFinLength - udtSetting.CfExtension
                AddArcBP(dpP0, dpP1, FSideWaist)
            ElseIf udtStyle.HemShape = 6 Then
                dpP0.X = -3
                dpP0.Y = FrontFinLength
                AddLineBP(dpP0, FSideWaist)
            ElseIf udtStyle.UClosure = 11 Then
                dpP0.X = FExtension
                dpP0.Y = 0
                dpP1.X = -udtMeas.BustPoint
                dpP1.Y = FrontFinLength - udtSetting.FrontHemDepth
                AddLineBP(dpP0, dpP1)
                AddLineBP(FSideWaist, dpP1)
            Else
                DrawHemline(FacingBotPt, FSideWaist)
            End If

            ' The lining hem seam runs HemWidth below the hem, from SeamAll inside the facing edge
            ' to SeamAll beyond the side seam, with verticals at both ends. It is skipped for
            ' HemShape 6, whereas the facing tested the Rounded text.
            If udtSetting.SeamAll > 0 Then
                If udtStyle.HemShape <> 6 Then
                    dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FSideWaist.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If
            End If
            'add annotation
            dpP0.X = FacingMidPt.X + 0.5
            ' The facing label sits 0.5 inside the facing edge at Depth + 2.
            dpP0.Y = Depth + 2
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)
            ' Only lining layer 177 is offset before the back is drafted.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(177, dpP0)
            BoxJacketLiningBack()

        Catch ex As Exception

            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Drafts the box jacket back facing on layer 178 and back lining on layer 139, with the hem at
    ''' -FinLength. The shoulder is cut to the front's gdFShLth, and the side seam drops straight
    ''' from the arm depth to the hem. An optional kick pleat, hem seam lines and seams follow, then
    ''' both layers are offset as in JacketLiningBack. It has no error handler of its own.
    ''' </summary>
    Friend Sub BoxJacketLiningBack()
        BackFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        'Calc Back Armscye
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        'upper shoulder
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        ' Same cap as the box front, so with equal shoulder lengths both facings meet the shoulder
        ' at the same distance.
        If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
            dFacingWidth = (gdFShLth / 2) - 0.25
        Else
            dFacingWidth = udtSetting.FacingWidth
        End If

        Locate(BNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(BNeckPt, FacingTopPt)
        FacingBotPt.X = -gdBodyWidth
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)
        ' The side seam drops straight at BArmDepth.X to the hem, and the hem runs from the back
        ' centre to that point.
        dpP1.X = BArmDepth.X
        dpP1.Y = BackFinLength
        AddLineBP(BArmDepth, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = BArmDepth.X
        dpP1.Y = BackFinLength
        DrawHemline(dpP0, dpP1)

        ' The kick pleat is drawn at the back hem height only when the style sets BKickPleat.
        If udtStyle.BKickPleat Then DrawBackKickPleat(BackFinLength)

        If udtSetting.SeamAll > 0 Then
            'bottom of side
            dpP0.X = -gdBodyWidth
            ' Hem seam HemWidth below the hem, from the back centre to SeamAll beyond the side
            ' seam, closed by a vertical at the side end.
            dpP0.Y = BackFinLength - udtSetting.HemWidth
            dpP1.X = BArmDepth.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BArmDepth.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = BArmDepth.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            AddSeams(139, colFacingBack, True)
            AddSeams(178, colFacingSideBack, True)
        End If
        'lining
        dpP0.X = -gdBodyWidth + 3
        ' Only the lining layer gets a label here.
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 139)
        'OFFSET FACING AND SIDE FACING
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(139, dpP0)
        dpP0.Y = 3
        SeparatePieces(178, dpP0)

    End Sub
    ''' <summary>
    ''' Drafts a cape's front and back facings and linings in one pass, with the hem at -FinLength.
    ''' The lining side seams flare out from the arm depth and the hems are curved. Markings, an
    ''' optional kick pleat and flared hem seams are added. A local FChest hides the module field.
    ''' </summary>
    Friend Sub CapeLining()
        Dim FChest As Double

        Try
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            FrontFinLength = -udtSetting.FinLength
            Depth = udtMeas.Cb * 0.44 - 2

            Chest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 0.5
            FChest = Chest + (Chest / 4)
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth
            HemAllowance = udtSetting.SeamAll
            LiningNoDartNecklines(FrontFinLength, FrontFinLength, HemAllowance)
            'new neckline
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            dFacingWidth = udtSetting.FacingWidth
            dpP1.X = -(FChest - 0.25)
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)

            'straight center hemline
            FCenterHem.X = 0
            FCenterHem.Y = FrontFinLength
            DrawHemline(FCenterHem, FacingBotPt)

            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            dpP1.X = -(FChest - 0.25)
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth + 0.25, P0)
            AddArcBP(FacingTopPt, P0, FArmDepth)
            ' FSideHem comes from Locate with a point 3 beyond FChest at hem height, FArmDepth and
            ' 0.5, and is the foot of the flared side seam.
            dpP1.X = -(FChest + 3)
            dpP1.Y = FrontFinLength
            Locate(dpP1, FArmDepth, 0.5, FSideHem)
            AddLineBP(FArmDepth, FSideHem)

            ' Markings lie on a vertical 4 inside the chest width, from Y 4.5 down to -3.
            dpP0.X = -(FChest - 4)
            dpP0.Y = 4.5
            dpP1.X = -(FChest - 4)
            dpP1.Y = -3
            DrawMarkings(dpP0, dpP1)

            ' The hem curve from FSideHem passes through a point 0.25 toward the side from the
            ' facing bottom, at hem height.
            dpP1.X = FacingBotPt.X - 0.25
            dpP1.Y = FrontFinLength
            DrawHemlineCurve(FSideHem, dpP1, FacingBotPt)

            If udtSetting.SeamAll > 0 Then DrawLiningFlaredFrontHemline(FacingBotPt, FArmDepth, FSideHem, FrontFinLength)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)
            'add annotation
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(177, dpP0)

            gActiveCAD.SetLayer(-1, 178)
            gActiveCAD.SetColor(-1, colFacingSideBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            BArmDepth.X = -(gdBodyWidth - (FChest - 0.5))
            BArmDepth.Y = Depth
            dpP1.X = -(gdBodyWidth - (FChest - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingBotPt.X = -gdBodyWidth
            FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
            FacingMidPt.X = FacingBotPt.X + 0.25
            FacingMidPt.Y = FacingBotPt.Y
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            gActiveCAD.SetLayer(-1, 139)
            gActiveCAD.SetColor(-1, colFacingBack)
            dpP1.X = -(gdBodyWidth - (FChest - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, dFacingWidth + 0.25, P0)
            AddArcBP(FacingTopPt, P0, BArmDepth)
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            'bottom of side
            dpP1.X = -(gdBodyWidth - (FChest + 3))
            ' The back flare uses a point FChest + 3 from the back centre. The back hem curve
            ' passes through a point 3 from the back centre.
            dpP1.Y = FrontFinLength
            Locate(dpP1, BArmDepth, 0.5, BSideHem)
            AddLineBP(BArmDepth, BSideHem)
            BCenterHem.X = -gdBodyWidth
            BCenterHem.Y = FrontFinLength
            dpP1.X = -(gdBodyWidth - 3)
            dpP1.Y = FrontFinLength
            DrawHemlineCurve(BSideHem, dpP1, BCenterHem)

            ' The back pleat uses the front hem height because the cape has a single length.
            If udtStyle.BKickPleat Then DrawBackKickPleat(FrontFinLength)

            If udtSetting.SeamAll > 0 Then
                DrawPantFlaredBackHemline(BArmDepth, BSideHem, BCenterHem)
                AddSeams(139, colFacingBack, True)
                AddSeams(178, colFacingSideBack, True)
            End If
            'facing
            dpP0.X = -gdBodyWidth + 1
            dpP0.Y = FacingBotPt.Y + 1
            gsPieceName = "Facing Back"
            DrawText(dpP0, 178)
            'lining
            dpP0.X = -gdBodyWidth + 2
            dpP0.Y = Depth
            gsPieceName = "Lining Back"
            DrawText(dpP0, 139)
            'OFFSET FACING AND SIDE FACING
            GetSeparatePiecesBackOffset(dpP0)
            ' Layer 178 is placed 3 further toward the side than layer 139, at Y 4.
            SeparatePieces(139, dpP0)
            dpP0.X = dpP0.X - 3
            dpP0.Y = 4
            SeparatePieces(178, dpP0)
        Catch ex As Exception

            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
