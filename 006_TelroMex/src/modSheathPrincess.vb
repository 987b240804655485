''' <summary>
''' Drafts a shoulder-princess sheath as four pattern pieces: front and side front on layers 0 and
''' 2, back and side back on layers 1 and 3. Both subs share the module-level points and measures
''' below, and each sub sets the ones it uses before reading them. On the front, the armhole and
''' shoulder points are re-placed around the bust dart point using the side dart angle, so the dart
''' moves into the princess seam. The front stores its side seam length in gdFSideseamLength, which
''' the back passes to CalcBackArmDepth, so the front should be drafted first.
''' </summary>
Module modSheathPrincess
    Private NewShoulder As Point2d, ArmShelf, FExtension, Cb As Double
    Private FSideHem, BSideHem, BArmscyeTop As Point2d, SideFrontFinLength, SideBackFinLength As Double
    Private BLDartPoint, FUDartPoint, BArmDepth, NeckInt1, NeckInt2, OldShoulderPt As Point2d
    Private lReturnVal As Integer, BackFinLength As Double
    Private BUDartPoint, UarmMid, ArmscyeTop, FSideHip, BNeckPt, MidFStyleline, MidBStyleline As Point2d
    Private MidBWaist, MidFWaist, MidWaist, MidSideTop, MidSideBottom As Point2d
    Private dPanelAngle As Double
    Private DartPt As Point2d, SideDartAngle, BWaistDart As Double
    Private FArmDepth As Point2d
    Private BXDiff, BYDiff As Double
    Private ArmscyeBottom, ShoulderLeft, ShoulderRight As Point2d
    Private NeckPt, ShoulderPt As Point2d
    Private WaistRightDart, WaistLeftDart As Point2d, LArmMid As Point2d, WaistDartAngle As Double
    Private SideTop, SideBottom, BSideWaist As Point2d
    Private TopLength, BotLength, SideTopLength, SideBottomLength As Double
    Private SideDartCenter, SideDartPt As Point2d, FWDart As Double

    Private FHip As Double, BHip As Double
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d

    Private FChest, HemAllowance, Depth, Chest As Double, BChest As Double
    Private FWaist As Double, FSideWaist As Point2d, DartAngle As Double
    Private LegLength As Double

    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d
    Private FrontFinLength As Double
    Private SideFUDartPoint, SideBUDartPoint As Point2d
    Private SideWaistRightDart As Point2d, SideWaistLeftDart As Point2d
    Private Int1 As Point2d, BWDart As Double, BustAdj, BWaist As Double
    Private dAngle As Double

    Friend Sub SheathShoulderPrincessFront()

        Try
            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetColor(-1, colUFront)

            'Skirt Fin calculations are done here
            'DEFAULT FINS THIS STYLE
            GetSkirtFinLength(FrontFinLength, BackFinLength)

            'Values are stored here in case the user wants some of the
            'original information on a second run.
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            FWDart = GetFrontDartWidth(FWaist, FHip)

            Depth = udtMeas.Cf / 3 * 2             'sets depth of armhole

            ' Front chest target from the half front width, design ease and the chest-width
            ' setting; its gap from the measured FChest drives the arm shelf below.
            Chest = udtMeas.FWidth / 2 + gdDesignEase - 0.25 + udtSetting.FChestWidth  'ease between est.
            ' Abs makes the sign of the gap irrelevant; e.g. FChest 10 and Chest 8 give 0.3, while
            ' a gap of 1 gives 0.15 and is raised to the 0.25 minimum on the next line.
            ArmShelf = System.Math.Abs((FChest - Chest) * 0.15)

            If ArmShelf < 0.25 Then ArmShelf = 0.25

            CalcSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' The angle is taken from the three dart points before FArmDepth is raised, so the
            ' bust adjustment does not change it.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y += BustAdj * 2

            ' The waist dart legs sit symmetrically about the dart point on the waistline (Y = 0);
            ' e.g. FWDart 1 puts them 0.5 each side.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            ' Waist fit 3 gives a straight side seam by lining the side waist up under the arm
            ' depth point.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            'NECKLINE
            SheathNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj, HemAllowance)

            'SHOULDER- locate saves the old shoulder point as well
            'Used for locating the neck girdle front
            NeckPt.X = gdpFNeckPt.X
            ' Neck and shoulder points are read from the globals only after SheathNecklines has
            ' run.
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y + 0.0

            If udtSetting.ShoulderLength > 0 Then
                ' A shoulder length setting also lifts the shoulder point by 0.25 before it is
                ' moved along the shoulder line.
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            ' Locate writes back into ShoulderPt, and the resulting neck-to-shoulder distance is
            ' kept in gdFShLth.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            '/* Determines armhole area 1/2 armhole curve
            UarmMid.X = ShoulderPt.X + 0.125  'uarmmid changed
            'UarmMid, armholemid and armholetop values could go in
            'as re-entrant values
            UarmMid.Y = ShoulderPt.Y - 3 / 4

            ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
            ' Halfway between shoulder and arm depth heights plus the chest-level setting; e.g.
            ' shoulder Y 16 and arm depth Y 8 give 12.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel


            ' The lower armhole guide is pushed out from the arm depth by the arm shelf.
            LArmMid.X = FArmDepth.X + ArmShelf
            LArmMid.Y = FArmDepth.Y

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The princess seam meets the shoulder at half the shoulder length plus the dart
            ' position setting; e.g. a 5 shoulder with setting 0 gives 2.5 from the neck.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos


            ' ShoulderRight stays on the front piece; its moved copy, ShoulderLeft, becomes the
            ' side front's shoulder end.
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)

            ' For each point below, its distance from FUDartPoint is measured first and passed
            ' with SideDartAngle, so the point is re-placed on the side front at the same distance
            ' from the dart point.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)

            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' The upper armhole must start where the moved lower armhole ends, so the top point
            ' takes the moved value only after ArmscyeBottom was built from the old one.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(FUDartPoint, UarmMid)

            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)

            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Front piece seam: neck to shoulder, down to the bust point, then to the right waist
            ' dart leg.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            ' Match markings 2 units from the dart point along both front seam legs.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            'FRONT SIDE PIECE
            gActiveCAD.SetLayer(-1, 2)
            gActiveCAD.SetColor(-1, colUSFront)

            'ADD SHOULDER LINE
            AddLineBP(ShoulderLeft, ShoulderPt)

            'DRAW ARMHOLE CURVES
            Select Case udtStyle.ArmholeType

                Case 3
                    ' Armhole type 3 draws one whole curve; other types draw separate upper and
                    ' lower curves that meet at ArmscyeTop.
                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

                Case Else
                    DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            End Select

            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 sits 1.75 along the waist leg and is the middle point of the arc that rounds the
            ' side front seam between the two markings.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            'ADD THE SIDE DART FOR THE SIDE PIECE
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Measured before waist fit 3 collapses the side waist point, and read later by the
            ' back draft.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.WaistFit = 1 Then
                ' Only waist fit 1 draws the front side seam line here.
                AddLineBP(FArmDepth, FSideWaist)
            Else
                If udtStyle.WaistFit = 3 Then
                    FSideWaist.X = FArmDepth.X
                    FSideWaist.Y = FArmDepth.Y
                End If
            End If

            ' Grainline runs 3 units outside the arm depth, from arm depth height to 3 past the
            ' front fin length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3

            DrawGrainline(dpP0, dpP1)
            'Draw additional front waist darts

            If udtStyle.NumFTorsoDarts > 1 Then SheathFrontWaistDarts()

            'DRAW SKIRT SLASH LINES AND NEW PANEL SEAMLINES
            'and 5 slash lines for straight skirt

            DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)


            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            ' gsPieceName is a shared global, so it is set right before each text call that uses
            ' it.
            gsPieceName = "Front"

            DrawStyleText(dpP0, 0)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"

            DrawText(dpP0, 2)

            ' Seam allowances are added per layer, and only when a seam width is set.
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(0, colUFront, True)
                AddSeams(2, colUSFront, True)

            End If

            dpP0.X = -4
            dpP0.Y = 0

            ' Moves layer 2 using the offset point (-4, 0) so the side front no longer overlaps
            ' the front.
            SeparatePieces(2, dpP0)

        Catch ex As Exception
            ' Any error is reported under this sub's own name and the remaining drawing steps are
            ' skipped.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    Friend Sub SheathShoulderPrincessBack()

        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)
        '/* Skirt Fin calculations are done here
        '/* DEFAULT FINS THIS STYLE
        GetSkirtFinLength(FrontFinLength, BackFinLength)

        'GET CORRECT LOCATION OF DART ON WAISTLINE AND SHOULDER
        'MOVE FOR EASE IF ANY IN FRONT
        'Get Chest values
        'Get Waist Values
        'assign chest, waist and hip values to variables
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)

        'Values are stored here in case the user wants some of the
        'original information on a second run.
        Depth = udtMeas.Cf / 3 * 2             'sets depth of armhole

        ' The back is drafted at negative X; e.g. body width 10 and BChest 9 give -1.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' The side waist uses the back hip less 0.75; e.g. body width 10 and BHip 9.75 give -1.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0

        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' Uses the front side seam length stored by the front draft.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' X is set again after the call, so only the other changes CalcBackArmDepth makes to
        ' BArmDepth remain.
        BArmDepth.X = -(gdBodyWidth - BChest)

        ' Runs before the shoulder, neck and shoulder dart globals below are read.
        CalcBackShoulderDarts()

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        'Determines location for Back Armhole curves
        UarmMid.X = ShoulderPt.X - 0.125
        ' Mirrors the front: offsets here have the opposite sign because the back runs toward
        ' negative X.
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4

        'DO RIGHT SIDE FIRST
        AddLineBP(BNeckPt, gdpLeftBackDt)

        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 1 / 4
        ' The seam curves from the shoulder dart point through a point 1/4 above the back dart
        ' point.
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y

        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, 3)
        gActiveCAD.SetColor(-1, colUSBack)
        'locating the side shoulder dart
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)

        'DRAW BACK SIDE ARMHOLE CURVES
        Select Case udtStyle.ArmholeType

            Case 3
                DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth)

            Case Else

                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        End Select

        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 1 / 4
        ' The same seam curve is drawn again on layer 3 so the side back carries its own copy of
        ' the shared seam.
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y

        DrawNotch(WaistRightDart, dpP0)

        'SIDE BACK TEMPLATE
        ' SIDE BACK
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)

        'Draw the left grainline for the back

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        If udtStyle.NumBTorsoDarts > 1 Then SheathBackWaistDarts()

        'DRAW SKIRT SLASH LINES AND NEW PANEL SEAMLINES

        DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)


        'END OF BACK BODICE AND SIDEBACK BODICE W/O SKIRT
        '**********************************************************************************


        'Set the text to pieces
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"

        DrawText(dpP0, 1)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Side Back"

        DrawText(dpP0, 3)

        '*****SEAMS*****
        If udtSetting.SeamAll > 0.0 Then

            AddSeams(1, colUBack, True)
            AddSeams(3, colUSBack, True)
        End If

        ' The side back is moved by the offset -(FHip + 3); the X read back after the call is
        ' stored as its offset.
        dpP0.X = -(FHip + 3)
        dpP0.Y = 0

        SeparatePieces(3, dpP0)

        gdSideBackXOffset = dpP0.X

        ' The back piece is placed 10 further left than the side back offset, and that X is stored
        ' as gdBackXOffset.
        dpP0.X = dpP0.X - 10

        SeparatePieces(1, dpP0)

        gdBackXOffset = dpP0.X

    End Sub


End Module
