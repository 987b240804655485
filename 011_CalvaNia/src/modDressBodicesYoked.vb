' Drafts yoked dress bodice pattern pieces for several yoke placements (shoulder, armscye, chest,
' neckline, tuxedo) and two princess variants. Each Sub computes points from measurements and
' settings and draws lines and arcs onto CAD layers: 100 front, 102 side front, 104 back, 105 side
' back. The usual path is: read finished length, widths and extensions through the Get helpers;
' build neckline and shoulder points; place arm depth and side waist; pick the belted (ULength 2)
' or empire waist set-up; then draw the yoke, armscye, side seam, waistline, label, seams and
' optional belt. The module-level points and sizes are shared by every Sub and keep their values
' between calls, and results such as gdFSideseamLength are written to globals that the back drafts
' read, so a front is normally drafted before its back. Fronts put center front at X 0 with the
' side at negative X, backs put center back at X -gdBodyWidth, and Y grows toward the waist at the
' finished length.
Imports System.Math
Imports CADEngineCameo.NET.CADConstants
Module modDressBodicesYoked
    Dim ShoulderRight As Point2d
    Dim ShoulderLeft As Point2d
    Dim BWDart As Double
    Dim FLDartPoint, BLDartPoint, BUDartPoint As Point2d
    Dim FrontFinLength As Double
    Dim YokeDepth As Double
    Dim FArmDepth, BArmDepth As Point2d
    Dim FUDartPoint As Point2d
    Dim SideDartAngle As Double
    Dim ShoulderPt, NeckPt, BNeckPt, UArmMid, LArmMid As Point2d
    Dim CbWaist, dDartWidth As Double
    Dim FSideWaist, FSideHip, BSideWaist, BSideHip As Point2d
    Dim WaistRightDart, WaistLeftDart As Point2d
    Dim CfNeckPt As Point2d
    Dim SideDartCenter As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ArmscyeTop As Point2d
    Dim BChest As Double
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim FChest As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim LegLength As Double
    Dim P0, P1, P2 As Point2d
    Dim BackFinLength As Double
    Dim FWDart As Double
    Dim FHip, BHip As Double
    Dim dAngle As Double
    Dim SideTop, SideBottom, SideDartPt As Point2d
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double
    Dim FExtension As Double
    Dim BExtension As Double
    Friend Sub DressYokedFront()
        Try

            ' Each Get call below fills module fields through its arguments; the extensions read
            ' here are what DrawAlternateCenterFront receives further down.
            GetExtensions(FExtension, BExtension)
            'Get Finished Bodice Length
            GetDressWaistLength(FrontFinLength, BackFinLength)

            'Get Bust Cup Size
            BustCupAdjustment(BustAdj)

            'Get Front Dart Points
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Chest, waist and hip come back split into front and back halves; this front draft
            ' works only with FChest, FWaist and FHip, and the back halves stay in the shared
            ' fields.
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'Calculate Neckline
            CalcNeckline()
            ' BustAdj is passed in here, so BustCupAdjustment has to run before this call or the
            ' neck and shoulder points use a stale bust value.
            CalcNeckShoulderPoints(BustAdj)

            'Get Front Bust Depth
            Depth = udtMeas.Cf / 3 * 2

            'Set Yoke Depth
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - (udtSetting.FYokeDepth)

            'Calculate the Front Armscye Curve
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' SideDartAngle is the opening at FUDartPoint between SideTop and SideBottom. The same
            ' angle is applied below to ArmscyeTop, LArmMid and FArmDepth, so all three swing
            ' about the bust point by exactly the side dart's width.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'Create the Yoke Armscye
            YokeDepth = ArmscyeTop.Y
            ' YokeDepth was just set to ArmscyeTop.Y, so the yoke seam passed to ArmscyeYokeFront
            ' lies level with the top of the armscye, before the dart rotation further down moves
            ' that top point.
            ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)

            'Select UWaist Option
            Select Case udtStyle.ULength
                ' Belted waist: the dart legs start on Y 0, half of FWDart either side of the dart
                ' point. For example, FUDartPoint.X -4 and FWDart 1 give legs at -4.5 and -3.5.
                ' The BeltedFront flag set here is read again by the waist and belt code that
                ' follows.
                Case 2 'Waistlines Belt
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0

                    ' dDartWidth is measured after both legs have gone through Locate, so it is
                    ' the width of the relocated legs rather than FWDart itself. Only after that
                    ' are the legs moved onto the waistline at FrontFinLength.
                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

                    ' The side waist starts 0.75 inside the hip width (FHip 10 gives X -9.25) and
                    ' goes through Locate with FArmDepth. Its Y is then forced to FrontFinLength
                    ' so it sits on the waistline.
                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                Case Else
                    udtStyle.BeltedFront = False
                    ' Empire option: CalcEmpireFrontDarts fills FSideWaist, and GetEmpireFinLength
                    ' then rewrites both finished lengths. Every later use of FrontFinLength in
                    ' this Sub therefore sees the empire value.
                    CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
                    GetEmpireFinLength(FrontFinLength, BackFinLength)
            End Select

            'Set NeckPt to CF Neckpt
            CfNeckPt.X = 0
            ' The center front line starts at X 0 and at the armscye-top level, so it begins where
            ' the yoke seam meets center front.
            CfNeckPt.Y = ArmscyeTop.Y
            'Front Neckline End Pts
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
            ' Layer and color are set again after DrawAlternateCenterFront so that every Add call
            ' that follows lands on the front layer 100 in the front color.
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)

            'Construct Dart
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each pair measures the current distance from the bust point and passes it to LinePt
            ' with SideDartAngle, so each point keeps its radius while it turns. P0 becomes a new
            ' copy of ArmscyeTop, but LArmMid and FArmDepth are overwritten, so the side seam
            ' below uses the rotated FArmDepth.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, P0)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' The lower armscye arc runs through the rotated points. Its length goes into
            ' gdFArmBot and is added to the gdFArmTop value already in the global to give
            ' gdFArmLength.
            AddArcBP(P0, LArmMid, FArmDepth)
            FilledRectangleMarking(P0)
            gdFArmBot = LENGTHOFARC(P0, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            'Draw Yoke Bottom
            dpP0.X = FUDartPoint.X + 1.5
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            ' The yoke bottom is a level line at YokeDepth from 1.5 on the center-front side of
            ' the dart X to center front. With FUDartPoint.X -4 it runs from X -2.5 to 0.
            AddLineBP(dpP0, dpP1)
            dpP0.X = FUDartPoint.X + 1.5
            dpP0.Y = YokeDepth
            dpP1.X = FUDartPoint.X + 1.25
            dpP1.Y = YokeDepth
            ' A short arc joins the end of the yoke line (X -2.5 in the example) to the rotated
            ' armscye top P0, bending through a point 0.25 further toward the side, at -2.75.
            AddArcBP(dpP0, dpP1, P0)
            ' For a fitted waist the side waist is placed straight below the arm depth, so the
            ' side seam is vertical. The global copy gdpFSideWaist.X is kept in step.
            If udtStyle.WaistFit = WaistFitOption.Fitted Then
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X
            End If

            'Draw Front Side Seam
            AddLineBP(FSideWaist, FArmDepth)
            ' gdFSideseamLength is taken from the final side seam ends. The back drafts pass this
            ' global to CalcBackArmDepth to size the back side seam.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)

            'Draw Waistline
            Select Case udtStyle.ULength
                ' gdEmpireFWaistLength is the drawn waist minus one dDartWidth per torso dart. For
                ' example, 9.25 - 0.75 * 2 = 7.75. gdFWaistLength and gdFStWaistLen both take
                ' FWaist, whatever the drawn length.
                Case 2  'Draw Skirt Waistline
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)
                    If udtStyle.NumFTorsoDarts > 0 Then
                        PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dDartWidth * udtStyle.NumFTorsoDarts)
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                    End If
                    gdFWaistLength = FWaist
                    gdFStWaistLen = gdFWaistLength
                Case Else  'Draw Empire Option Waistline
                    EmpireFrontWaistline()
            End Select

            ' The piece label goes 3 units toward the side from center front, at arm-depth level.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' Seam allowances are added only when SeamAll is positive, and are added to layer 100
            ' only.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            ' The belt with plackets is drawn only for the belted waist option (ULength 2),
            ' matching the BeltedFront flag set earlier.
            If udtStyle.ULength = 2 Then
                BeltFront() 'Draw belt with plackets
            End If
        Catch ex As Exception
            ' The handler reports the current method's name with the exception, so a failure
            ' anywhere in the draft ends the draft without leaving this Sub.
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the yoked back on layer 104, then moves it aside with SeparatePieces. There is no Try
    ''' block, so exceptions reach the caller. BWaist, BustAdj and FrontFinLength are not refreshed
    ''' here and keep their values from the last front draft.
    ''' </summary>
    Friend Sub DressYokedBack()
        ' Ease is computed further down as (Depth + 1) - Cb / 2. For example, Cf 15 gives Depth 10
        ' and Cb 16 gives 11 - 8 = 3. It raises the back armscye points by that amount.
        Dim Ease As Double = 0
        Dim BustLine As New Point2d
        GetDressWaistLength(BackFinLength, BackFinLength)

        'Get Back Dart Points
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetHip(FHip, BHip)

        'Calculate Neckline
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        'Set Hem Allowance
        HemAllowance = udtSetting.SeamAll

        'Get Front Bust Depth
        Depth = udtMeas.Cf / 3 * 2

        'Calculate Bust Level to Waistline Decrease
        Ease = (Depth + 1) - (udtMeas.Cb / 2)

        'Set Yoke Depth
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - (udtSetting.BYokeDepth)
        ' YokeDepth is Cb - BNeckDepth - BYokeDepth, for example 16 - 1 - 7 = 8. It is never left
        ' smaller than the arm depth Depth: with Depth at 9, the yoke moves to 9.25.
        If YokeDepth < Depth Then
            YokeDepth = Depth + 0.25
        End If

        Select Case udtStyle.ULength
            ' Belted back: the side waist sits 0.75 inside the hip width measured from center
            ' back. For example, gdBodyWidth 20 and BHip 9 give X -(20 - 8.25) = -11.75, on the
            ' waistline at BackFinLength.
            Case 2 'Waistlines Belt
                udtStyle.BeltedBack = True
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = BackFinLength
                BWDart = GetBackDartWidth(BWaist, BHip)
                WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
                WaistLeftDart.Y = 0
                WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
                WaistRightDart.Y = 0
                ' Inside this Case 2 branch the test always holds, so both dart legs are always
                ' passed through Locate before dDartWidth is measured.
                If udtStyle.BeltedBack = True Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                    Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                    Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
                End If
                dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
                ' The arm depth starts at the chest width from center back and at Depth, then
                ' CalcBackArmDepth adjusts it using the front side seam length stored by the front
                ' draft.
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            Case Else
                udtStyle.BeltedBack = False
                ' Empire back: the darts and lengths come first, then BArmDepth is rebuilt from
                ' BChest and Depth. Any value CalcEmpireBackDarts left in BArmDepth is replaced
                ' before CalcBackArmDepth runs.
                CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
                GetEmpireFinLength(FrontFinLength, BackFinLength)
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                If udtStyle.WaistFit = WaistFitOption.Fitted Then
                    BSideWaist.X = BArmDepth.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        End Select

        'Construct Darts
        Select Case udtStyle.BDarts
            ' BDarts picks where the back dart goes: 1 shoulder, 2 neckline, 3 armscye. Any other
            ' value draws no dart here.
            Case 1 'Shoulder Dart
                CalcBackShoulderDarts()
            Case 2 'Neckline Darts
                ' The neckline dart helper gets a reference point 3 units from center back at
                ' Depth, plus BNeckPt.
                dpP0.X = -(gdBodyWidth - 3)
                dpP0.Y = Depth
                CalcBackNecklineDarts(dpP0, 0, BNeckPt)
            Case 3 'Armscye Darts
                CalcBackArmscyeDarts()
        End Select

        ' The upper armscye point is offset from the back shoulder point by the chest width and
        ' level settings, then raised by Armdrop and Ease.
        UArmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UArmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop - Ease
        ArmscyeTop.X = UArmMid.X - 0.01
        ' ArmscyeTop.Y lies 40% of the way from the shoulder down to Depth before the adjustments.
        ' Shoulder Y 2 and Depth 10 give 2 + 3.2 = 5.2, then plus BChestLevel minus Armdrop and
        ' Ease. Its X sits 0.01 off UArmMid.X, so the two points never share an X.
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.4 + udtSetting.BChestLevel - udtSetting.Armdrop - Ease

        'Get Exensions
        GetExtensions(FExtension, BExtension)
        ' GetEmpireFinLength is called here in both waist options, so the back length used by the
        ' center back line below is whatever value this call leaves.
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        ArmscyeDartedYokeBack(gdpBNeckPt, gdpBShldPt, UArmMid, ArmscyeTop, BArmDepth)
        ' BustLine is the center-back point at yoke level; it is both where the center back line
        ' starts and where the yoke bottom ends.
        BustLine.X = -gdBodyWidth
        BustLine.Y = YokeDepth
        DrawAlternateCenterBack(BustLine, BackFinLength, BExtension, 104, colUBack)
        gActiveCAD.SetLayer(, 104)
        gActiveCAD.SetColor(, colUBack)
        'Add Yoke Bottom Line
        dpP0.X = UArmMid.X
        dpP0.Y = YokeDepth
        ' The yoke bottom runs level at YokeDepth from the UArmMid column across to center back.
        AddLineBP(dpP0, BustLine)
        'Add Upper Armscye
        dpP0.X = UArmMid.X
        dpP0.Y = YokeDepth
        AddLineBP(dpP0, ArmscyeTop)
        ' The straight piece from the yoke bottom up to ArmscyeTop is measured into gdBArmLine. It
        ' is the third part of gdBArmLength, next to gdBArmTop and gdBArmBot.
        gdBArmLine = LINELENGTH(dpP0, ArmscyeTop)
        dpP1.X = BArmDepth.X - 0.25
        dpP1.Y = BArmDepth.Y
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        ' The lower back armscye arc bends through the point 0.25 above ArmscyeTop, which is the
        ' value dpP1 holds at this point.
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot + gdBArmLine
        FilledCircleMarking(ArmscyeTop)
        ' A fitted back puts the side waist straight below BArmDepth, and the global side-waist X
        ' follows.
        If udtStyle.WaistFit = WaistFitOption.Fitted Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        AddLineBP(BArmDepth, BSideWaist)
        'Draw Back Waistline
        Select Case udtStyle.ULength
            ' The waist lengths follow the front rule: the drawn line minus dDartWidth per back
            ' torso dart, with gdBWaistLength fixed to BWaist.
            Case 2 'Draw Waistline
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
                If udtStyle.NumBTorsoDarts > 0 Then
                    PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - (dDartWidth * udtStyle.NumBTorsoDarts)
                Else
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
                End If
                gdBWaistLength = BWaist
                gdBStWaistLen = gdBWaistLength
            Case Else 'Draw Empire Option Waistline
                EmpireBackWaistline()
        End Select

        ' The label goes 2 units in from center back at Depth.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        If udtStyle.ULength = 2 Then
            BeltBack() 'Draw belt with plackets
        End If
        ' GetSeparatePiecesBackOffset writes an offset into dpP0, layer 104 is passed to
        ' SeparatePieces with it, and the X part is kept in gdBackXOffset for later use.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Dartless front with a yoke seam from center front to the shoulder. The gather allowance is
    ''' applied to the shoulder, upper armscye and arm depth: by shifting them when fitted, or by
    ''' turning them about the side waist when not fitted.
    ''' </summary>
    Friend Sub DressNoDartShoulderYokeFront()
        Dim FrontBodiceSideWaist As New Point2d
        Dim YokeFrontSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)

            'Get Bust Cup Size
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'Get Front Neckline Extension and Back Closure at Neckline
            GetExtensions(FExtension, BExtension)

            'Calculate Neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            'Get Front Bust Depth
            Depth = udtMeas.Cf / 3 * 2
            'Calculate Bust Level to Waistline Decrease
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            ' The bust depth is reduced by the back-length difference less 0.375. For example, Cf
            ' 15 and Cb 16 give Depth 10 and CbWaist 3, so Depth = 10 - 2.625 = 7.375.
            Depth = Depth - (CbWaist - 0.375)

            'Set Origins
            dpP0.X = -FChest
            ' The chest point at the reduced depth and the hip point at the waistline are handed
            ' to Locate with Armdrop as the distance; the result is FArmDepth.
            dpP0.Y = Depth

            'Set Destination
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            'Select UWaist Option
            Select Case udtStyle.ULength
                ' The belted set-up matches DressYokedFront and is based on whatever FUDartPoint
                ' currently holds in the shared field.
                Case 2 'Waistlines Belt
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0

                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                Case Else
                    udtStyle.BeltedFront = False
                    CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
                    GetEmpireFinLength(FrontFinLength, BackFinLength)
            End Select

            'Construct Front Bodice
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Create the Yoke Armscye
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - (udtSetting.FYokeDepth)
            ' The yoke seam level comes from the measurements. For example, Cf 15 - FNeckDepth 3 -
            ' FYokeDepth 4 gives 8. ShoulderYokeFront receives that level with the shoulder and
            ' armscye points.
            ShoulderYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)

            'Set NeckPt to CF Neckpt
            FrontBodiceSideWaist.X = 0
            FrontBodiceSideWaist.Y = udtMeas.Cf - udtSetting.FNeckDepth
            YokeFrontSideWaist.X = 0
            YokeFrontSideWaist.Y = FrontFinLength - udtSetting.CfExtension
            'Front Neckline End Pts
            YokeGathersSideWaist.X = 0
            YokeGathersSideWaist.Y = YokeDepth
            ' The center front line starts at the yoke level, so the lower bodice's center front
            ' begins at the yoke seam.
            DrawAlternateCenterFront(YokeGathersSideWaist, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)

            ' A fitted waist shifts the four armhole points by YokeGathers toward the side. With
            ' YokeGathers 1, ShoulderPt.X -6 becomes -7. A zero setting skips the shift in both
            ' branches.
            Select Case udtStyle.WaistFit
                Case WaistFitOption.Fitted
                    If udtSetting.YokeGathers <> 0 Then
                        ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
                        UArmMid.X = UArmMid.X - udtSetting.YokeGathers
                        ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                        FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                    End If

                Case Else 'Not fitted
                    If udtSetting.YokeGathers <> 0 Then
                        ' Not fitted: INCHtoRAD turns the gather amount into an angle about
                        ' FSideWaist, and each point is turned by it at its own distance from the
                        ' side waist.
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ' After turning, ArmscyeTop is put back halfway between shoulder and arm
                        ' depth plus FChestLevel. Shoulder Y 3, arm depth Y 9 and level 0.5 give 3
                        ' + 3 + 0.5 = 6.5.
                        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If
            End Select

            'Shoulder Yoke
            Select Case udtStyle.YokeStyle
                ' ReverseRounded draws the yoke seam as an arc from the shoulder through a point
                ' 0.25 off center front at yoke level; any other style draws a straight line.
                Case YokeStyleOption.ReverseRounded
                    dpP1.X = -0.25
                    dpP1.Y = YokeGathersSideWaist.Y
                    AddArcBP(ShoulderPt, dpP1, YokeGathersSideWaist)

                Case Else
                    AddLineBP(YokeGathersSideWaist, ShoulderPt)

            End Select

            'Draw Shoulder Curve
            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            ' This Sub stores gdFArmTop itself, so gdFArmLength below combines two arcs measured
            ' in this same draft.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            ' The lower arc's middle point is rebuilt directly above the adjusted ArmscyeTop, 0.25
            ' higher, because the old LArmMid no longer matches the shifted points.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)

            'Draw Front Side Seam
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtStyle.WaistFit = WaistFitOption.Fitted Then
                FSideWaist.X = FArmDepth.X
            End If
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)

            'Draw Waistline
            Select Case udtStyle.ULength
                Case 2  'Draw Skirt Waistline
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)
                    ' With darts, the dart deduction applies only when the belted flag is set;
                    ' without darts a belted front keeps FWaist as its waist length and an
                    ' unbelted one uses the drawn line.
                    If udtStyle.NumFTorsoDarts > 0 Then
                        PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                        If udtStyle.BeltedFront = True Then
                            gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dDartWidth * udtStyle.NumFTorsoDarts)
                        End If
                        gdFWaistLength = FWaist
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                        If udtStyle.BeltedFront = True Then
                            gdFWaistLength = FWaist
                        Else
                            gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                        End If
                    End If
                    gdFStWaistLen = gdFWaistLength

                Case Else  'Draw Empire Option Waistline
                    EmpireFrontWaistline()
            End Select

            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'Add Belt with Waistline if Toggled
            If udtStyle.ULength = 2 Then
                ' For the belt option the flag and both waist lengths are set again just before
                ' BeltFront, so the belt always works from FWaist.
                udtStyle.BeltedFront = True
                gdFWaistLength = FWaist
                gdFStWaistLen = gdFWaistLength
                BeltFront() 'Draw belt with plackets
            Else
                udtStyle.BeltedFront = False
            End If

        Catch ex As Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of the shoulder-yoke front. The gathers go toward larger X (from center
    ''' back toward the side), and the not-fitted turn uses the negated angle because the back is
    ''' laid out from center back at -gdBodyWidth.
    ''' </summary>
    Friend Sub DressNoDartShoulderYokeBack()
        Dim YokeBackSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Dim YokeDepthBackSideWaist As New Point2d
        'Get Back Bodice Length
        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        'Get Back Dart Points
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        ' GetBackSideWaist gives a first side waist, which both waist branches below then move or
        ' adjust.
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        'Calculate Neckline
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        ' The back arm depth is half of Cb (Cb 16 gives 8), unlike the fronts, which derive depth
        ' from Cf.
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        'Select UWaist Option
        Select Case udtStyle.ULength
            Case 2 'Waistlines Belt
                udtStyle.BeltedBack = True
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = BackFinLength
                BWDart = GetBackDartWidth(BWaist, BHip)
                WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
                WaistLeftDart.Y = 0
                WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
                WaistRightDart.Y = 0
                If udtStyle.BeltedBack = True Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                    Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                    Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
                End If
                dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            Case Else
                udtStyle.BeltedBack = False
                CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
                GetEmpireFinLength(FrontFinLength, BackFinLength)
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                If udtStyle.WaistFit = WaistFitOption.Fitted Then
                    BSideWaist.X = BArmDepth.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        End Select

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The shoulder point is rebuilt by Locate from the back neck point toward the stored back
        ' shoulder point, with the front shoulder length gdFShLth as the distance.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' UArmMid sits 0.125 toward center back from the shoulder and 0.75 higher. ArmscyeTop lies
        ' halfway from the shoulder to the arm depth plus BChestLevel; shoulder Y 2 and arm depth
        ' 8 give 5.
        UArmMid.X = ShoulderPt.X - 1 + (0.875)
        UArmMid.Y = ShoulderPt.Y - (0.75)
        ArmscyeTop.X = UArmMid.X - (0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        ' The back yoke level is Cb minus neck depth and yoke depth. For example, 16 - 1 - 7 = 8.
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - (udtSetting.BYokeDepth)
        GetExtensions(FExtension, BExtension)

        'Create DartNeckYokeShoulder
        ShoulderYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        YokeBackSideWaist.X = -gdBodyWidth
        YokeBackSideWaist.Y = YokeDepth
        YokeGathersSideWaist.X = -gdBodyWidth
        YokeGathersSideWaist.Y = BackFinLength - udtSetting.CbExtension
        YokeDepthBackSideWaist.X = -gdBodyWidth
        YokeDepthBackSideWaist.Y = YokeDepth
        DrawAlternateCenterBack(YokeDepthBackSideWaist, BackFinLength, BExtension, 104, colUBack)
        gActiveCAD.SetLayer(, 104)
        gActiveCAD.SetColor(, colUBack)
        ' Fitted: every point moves by YokeGathers toward the side. BArmDepth.Y is reset to Depth,
        ' which discards any vertical change made by CalcBackArmDepth.
        Select Case udtStyle.WaistFit
            Case WaistFitOption.Fitted
                ShoulderPt.X = ShoulderPt.X + udtSetting.YokeGathers
                UArmMid.X = UArmMid.X + udtSetting.YokeGathers
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else 'Not fitted
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ShoulderPt, BSideWaist)
                ' The turn angle is negated so the points swing in the mirrored direction of the
                ' front drafts.
                LinePt(BSideWaist, ShoulderPt, LegLength, -dAngle, ShoulderPt)
                LegLength = LINELENGTH(UArmMid, BSideWaist)
                LinePt(BSideWaist, UArmMid, LegLength, -dAngle, UArmMid)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select

        'Draw Shoulder Yoke
        Select Case udtStyle.YokeStyle
            ' The rounded yoke arc bends through a point 0.25 in from center back at yoke level.
            Case YokeStyleOption.ReverseRounded
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepthBackSideWaist.Y
                AddArcBP(ShoulderPt, dpP1, YokeDepthBackSideWaist)

            Case Else
                AddLineBP(YokeDepthBackSideWaist, ShoulderPt)

        End Select
        'Draw top Back armscye and dart
        AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
        ' gdBArmTop is stored here, so gdBArmLength below adds two arcs from this draft and has no
        ' straight part.
        gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)

        'Draw Back Side Seam
        If udtStyle.WaistFit = WaistFitOption.Fitted Then
            BSideWaist.X = BArmDepth.X
        End If
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        ' The side seam runs from the side waist to the adjusted arm depth, after gdpBSideWaist
        ' has been updated for other code to read.
        AddLineBP(BSideWaist, BArmDepth)

        'Draw Back Waistline
        Select Case udtStyle.ULength
            Case 2 'Draw Waistline
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
                If udtStyle.NumBTorsoDarts > 0 Then
                    PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - (dDartWidth * udtStyle.NumBTorsoDarts)
                Else
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
                End If
                gdBWaistLength = BWaist
                gdBStWaistLen = gdBWaistLength
            Case Else 'Draw Empire Option Waistline
                EmpireBackWaistline()
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        If udtStyle.ULength = 2 Then
            BeltBack() 'Draw belt with plackets
        End If
        ' The back is moved on layer 104 by the offset from GetSeparatePiecesBackOffset, and its X
        ' is recorded in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Dartless front whose yoke meets the armscye. ArmscyeYokeFront handles the shoulder part, and
    ''' only ArmscyeTop and FArmDepth take the gather allowance here.
    ''' </summary>
    Friend Sub DressNoDartArmscyeYokeFront()
        Dim FrontBodiceSideWaist As New Point2d
        Dim YokeFrontSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Try
            'Get Bodice Waist Length
            GetDressWaistLength(FrontFinLength, BackFinLength)

            'Get Bust Cup Size
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'Get Neckline and Gathers at Center Front
            GetExtensions(FExtension, BExtension)

            'Calculate Neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            'Get Front Bust Depth
            Depth = udtMeas.Cf / 3 * 2
            'Calculate Bust Level to Waistline Decrease
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            'Calculate Front Side Bust Dart 
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Set Origins
            dpP0.X = -FChest
            dpP0.Y = Depth

            'Set Destination
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            'Select UWaist Option
            Select Case udtStyle.ULength
                Case 2 'Waistlines Belt
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0

                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                Case Else
                    udtStyle.BeltedFront = False

                    ' Empire side waist: the waist width plus every torso dart's width. For
                    ' example, FWaist 7 with two darts of 0.75 gives X -8.5, and no darts give -7.
                    ' The Y is set to FrontFinLength only after GetEmpireFinLength has updated it.
                    If udtStyle.NumFTorsoDarts > 0 Then
                        FWDart = GetFrontDartWidth(FWaist, FHip)
                    End If
                    If udtStyle.NumFTorsoDarts = 0 Then
                        FSideWaist.X = -FWaist
                    Else
                        FSideWaist.X = -(FWaist + (FWDart * udtStyle.NumFTorsoDarts))
                    End If

                    CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
                    GetEmpireFinLength(FrontFinLength, BackFinLength)
                    FSideWaist.Y = FrontFinLength
            End Select


            'Construct Front Bodice
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Create the Yoke Armscye
            Select Case udtStyle.YokeStyle
                ' YokeStyle 1 keeps the yoke at the armscye top; any other style raises it by
                ' FYokeDepth. ArmscyeTop.Y 6 with FYokeDepth 1.5 gives 4.5.
                Case 1
                    'Yoke follows the armscye
                    YokeDepth = ArmscyeTop.Y
                Case Else
                    'Yoke moved up from armscye
                    YokeDepth = ArmscyeTop.Y - (udtSetting.FYokeDepth)
            End Select
            ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)

            'Set NeckPt to CF Neckpt
            FrontBodiceSideWaist.X = 0
            FrontBodiceSideWaist.Y = udtMeas.Cf - udtSetting.FNeckDepth
            YokeFrontSideWaist.X = 0
            YokeFrontSideWaist.Y = FrontFinLength - udtSetting.CfExtension
            'Front Neckline End Pts
            YokeGathersSideWaist.X = 0
            YokeGathersSideWaist.Y = YokeDepth
            DrawAlternateCenterFront(YokeGathersSideWaist, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)

            ' Only the armscye top and arm depth take the gathers here; the shoulder points stay
            ' as ArmscyeYokeFront drew them.
            Select Case udtStyle.WaistFit
                'Draw Front Armscye and dart
                Case WaistFitOption.Fitted
                    ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else 'Not fitted
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select

            'Shoulder Yoke
            Select Case udtStyle.YokeStyle
                ' The yoke seam ends at ArmscyeTop rather than at the shoulder: as an arc through
                ' a point 0.25 off center front for ReverseRounded, or as a straight line
                ' otherwise.
                Case YokeStyleOption.ReverseRounded
                    dpP1.X = -0.25
                    dpP1.Y = YokeGathersSideWaist.Y
                    AddArcBP(ArmscyeTop, dpP1, YokeGathersSideWaist)

                Case Else
                    AddLineBP(YokeGathersSideWaist, ArmscyeTop)

            End Select

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' gdFArmTop is not set in this Sub, so the total uses whatever value the global
            ' already holds.
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)
            'Draw Front Side Seam
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtStyle.WaistFit = WaistFitOption.Fitted Then
                FSideWaist.X = FArmDepth.X
            End If
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)

            'Draw Waistline
            Select Case udtStyle.ULength
                ' The waist lengths follow DressYokedFront: the dart deduction from the drawn
                ' line, and FWaist as the waist length.
                Case 2  'Draw Skirt Waistline
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)

                    If udtStyle.NumFTorsoDarts > 0 Then
                        PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dDartWidth * udtStyle.NumFTorsoDarts)
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                    End If
                    gdFWaistLength = FWaist
                    gdFStWaistLen = gdFWaistLength
                Case Else
                    EmpireFrontWaistline()
            End Select

            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'Draw Belt with Waistline if toggled
            If udtStyle.ULength = 2 Then
                udtStyle.BeltedFront = True
                gdFWaistLength = FWaist
                gdFStWaistLen = gdFWaistLength
                BeltFront() 'Draw belt with plackets
            Else
                udtStyle.BeltedFront = False
            End If

        Catch ex As Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of the armscye-yoke front: the yoke level follows or sits above the back
    ''' armscye top, and the gathers move only ArmscyeTop and BArmDepth.
    ''' </summary>
    Friend Sub DressNoDartArmscyeYokeBack()
        Dim YokeBackSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Dim YokeDepthBackSideWaist As New Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        'Get Back Dart Points
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        'Calculate Neckline and Shoulder points
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        'Select UWaist Option
        Select Case udtStyle.ULength
            Case 2 'Waistlines Belt
                udtStyle.BeltedBack = True
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = BackFinLength
                BWDart = GetBackDartWidth(BWaist, BHip)
                WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
                WaistLeftDart.Y = 0
                WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
                WaistRightDart.Y = 0
                If udtStyle.BeltedBack = True Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                    Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                    Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
                End If
                dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            Case Else
                udtStyle.BeltedBack = False
                CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
                GetEmpireFinLength(FrontFinLength, BackFinLength)
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                If udtStyle.WaistFit = WaistFitOption.Fitted Then
                    BSideWaist.X = BArmDepth.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        End Select

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 1 + (0.875)
        UArmMid.Y = ShoulderPt.Y - (0.75)
        ArmscyeTop.X = UArmMid.X - (0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        'Set Yoke Depth
        Select Case udtStyle.YokeStyle
            ' Style 1 keeps the back yoke at ArmscyeTop.Y; any other style raises it by
            ' BYokeDepth.
            Case 1
                'Yoke follows the armscye
                YokeDepth = ArmscyeTop.Y
            Case Else
                'Yoke moved up from armscye
                YokeDepth = ArmscyeTop.Y - (udtSetting.BYokeDepth)
        End Select
        GetExtensions(FExtension, BExtension)

        'Create DartNeckYokeShoulder
        ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        ' All three helper points sit on center back; only YokeDepthBackSideWaist, at yoke level,
        ' is passed on to start the center back line.
        YokeBackSideWaist.X = -gdBodyWidth
        YokeBackSideWaist.Y = YokeDepth
        YokeGathersSideWaist.X = -gdBodyWidth
        YokeGathersSideWaist.Y = BackFinLength - udtSetting.CbExtension
        YokeDepthBackSideWaist.X = -gdBodyWidth
        YokeDepthBackSideWaist.Y = YokeDepth
        DrawAlternateCenterBack(YokeDepthBackSideWaist, BackFinLength, BExtension, 104, colUBack)
        gActiveCAD.SetLayer(, 104)
        gActiveCAD.SetColor(, colUBack)
        Select Case udtStyle.WaistFit
            Case WaistFitOption.Fitted
                ' Fitted gathers move the armscye top and arm depth toward the side, and the arm
                ' depth goes back to Depth.
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else 'Not fitted
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select

        'Draw Shoulder Yoke
        Select Case udtStyle.YokeStyle
            ' The yoke seam ends at ArmscyeTop, as a rounded arc through a point 0.25 in from
            ' center back or as a straight line.
            Case YokeStyleOption.ReverseRounded
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepthBackSideWaist.Y
                AddArcBP(ArmscyeTop, dpP1, YokeDepthBackSideWaist)

            Case Else
                AddLineBP(YokeDepthBackSideWaist, ArmscyeTop)

        End Select
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        ' gdBArmTop is taken from the global as it stands, since this Sub draws only the lower
        ' back arc.
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)

        'Draw Back Side Seam
        If udtStyle.WaistFit = WaistFitOption.Fitted Then
            BSideWaist.X = BArmDepth.X
        End If
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, BArmDepth)
        'Draw Back Waistline
        Select Case udtStyle.ULength
            Case 2 'Draw Waistline
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
                If udtStyle.NumBTorsoDarts > 0 Then
                    PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - (dDartWidth * udtStyle.NumBTorsoDarts)
                Else
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
                End If
                gdBWaistLength = BWaist
                gdBStWaistLen = gdBWaistLength
            Case Else  'Draw Empire Option Waistline
                EmpireBackWaistline()
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        If udtStyle.ULength = 2 Then
            BeltBack() 'Draw belt with plackets
        End If
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Dartless front with a chest yoke whose side corner sits on the side seam. It always takes
    ''' the empire path and has no belt, so the waist is always drawn by EmpireFrontWaistline.
    ''' </summary>
    Friend Sub DressNoDartChestYokeFront()
        Dim FrontBodiceSideWaist As New Point2d
        Dim YokeFrontSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Dim YokeSideWaist As New Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            'Get Bust Cup Size
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetExtensions(FExtension, BExtension)

            'Calculate Neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            'Get Front Bust Depth
            Depth = udtMeas.Cf / 3 * 2
            'Calculate Bust Level to Waistline Decrease
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            'Set Origins
            dpP0.X = -FChest
            dpP0.Y = Depth

            'Set Destination
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            ' The empire darts and finished lengths are set unconditionally here, before the
            ' shoulder and armhole points are built.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            'Construct Front Bodice
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The yoke corner on the side seam comes from Locate with FArmDepth, FSideWaist and
            ' FYokeDepth as the distance.
            Locate(FArmDepth, FSideWaist, udtSetting.FYokeDepth, YokeSideWaist)

            'Set NeckPt to CF Neckpt
            FrontBodiceSideWaist.X = 0
            FrontBodiceSideWaist.Y = udtMeas.Cf - udtSetting.FNeckDepth
            YokeFrontSideWaist.X = 0
            YokeFrontSideWaist.Y = FrontFinLength - udtSetting.CfExtension
            'Front Neckline End Pt

            YokeGathersSideWaist.X = 0
            YokeGathersSideWaist.Y = YokeSideWaist.Y
            ChestYokeFront(ShoulderPt, YokeSideWaist, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj)
            ' After ChestYokeFront has drawn the yoke, the corner is moved by YokeGathers toward
            ' the side, so the lower bodice starts wider at the same height.
            YokeSideWaist.X = YokeSideWaist.X - udtSetting.YokeGathers
            ' For ReverseRounded and YokeFollowsArmscye the center-front start is raised by
            ' FYokeDepth above the corner. A corner at Y 10 with FYokeDepth 1.5 gives 8.5.
            Select Case udtStyle.YokeStyle
                Case YokeStyleOption.ReverseRounded, YokeStyleOption.YokeFollowsArmscye
                    YokeGathersSideWaist.Y = YokeSideWaist.Y - udtSetting.FYokeDepth
            End Select
            DrawAlternateCenterFront(YokeGathersSideWaist, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)

            'Draw Shoulder Yoke
            Select Case udtStyle.YokeStyle
                Case YokeStyleOption.ReverseRounded
                    dpP1.X = -0.25
                    dpP1.Y = YokeGathersSideWaist.Y
                    ' The rounded yoke bottom is an arc from the moved corner, through a point
                    ' 0.25 off center front, to the center-front start.
                    AddArcBP(YokeSideWaist, dpP1, YokeGathersSideWaist)

                Case Else
                    AddLineBP(YokeGathersSideWaist, YokeSideWaist)

            End Select

            'Draw Front Side Seam
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            ' A fitted waist lines the side waist up under the moved yoke corner, so the side seam
            ' is vertical. The seam length stored just before keeps the unadjusted measure.
            If udtStyle.WaistFit = WaistFitOption.Fitted Then
                FSideWaist.X = YokeSideWaist.X
            End If
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            ' The side seam ends at the yoke corner, not at the arm depth, because the armhole
            ' belongs to the yoke.
            AddLineBP(FSideWaist, YokeSideWaist)

            'Draw Waistline
            EmpireFrontWaistline()

            ' The label goes 5 units toward the side at the yoke's center-front level.
            dpP0.X = -5
            dpP0.Y = YokeGathersSideWaist.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of the chest yoke. It also always uses the empire waist and builds the
    ''' shoulder and armscye points directly from the stored back neck and shoulder globals.
    ''' </summary>
    Friend Sub DressNoDartChestYokeBack()
        Dim YokeBackSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Dim YokeDepthBackSideWaist As New Point2d
        Dim YokeSideWaist As New Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        'Get Back Side Waist
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' The back depth is half of Cb, and the arm depth starts at the chest width from center
        ' back.
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        'Calculate Neckline and Shoulder points
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 1 + (0.875)
        UArmMid.Y = ShoulderPt.Y - (0.75)
        ArmscyeTop.X = UArmMid.X - (0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        ' The empire darts and lengths are set before CalcBackArmDepth, which then works with the
        ' empire side waist.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        GetEmpireFinLength(FrontFinLength, BackFinLength)

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        GetExtensions(FExtension, BExtension)

        'Create DartNeckYokeShoulder
        Locate(BArmDepth, BSideWaist, udtSetting.BYokeDepth, YokeSideWaist)

        YokeBackSideWaist.X = -gdBodyWidth
        YokeBackSideWaist.Y = YokeDepth
        YokeGathersSideWaist.X = -gdBodyWidth
        YokeGathersSideWaist.Y = BackFinLength - udtSetting.CbExtension
        YokeDepthBackSideWaist.X = -gdBodyWidth
        ' The center back line starts at the yoke corner's level, which Locate set from BArmDepth
        ' toward BSideWaist by BYokeDepth.
        YokeDepthBackSideWaist.Y = YokeSideWaist.Y
        ChestYokeBack(BNeckPt, ShoulderPt, YokeSideWaist, UArmMid, ArmscyeTop, BArmDepth)
        ' The gathers move the corner toward larger X, away from center back; the two rounded
        ' styles then raise the center-back start by udtSetting.FYokeDepth.
        YokeSideWaist.X = YokeSideWaist.X + udtSetting.YokeGathers
        Select Case udtStyle.YokeStyle
            Case YokeStyleOption.ReverseRounded, YokeStyleOption.YokeFollowsArmscye
                YokeDepthBackSideWaist.Y = YokeSideWaist.Y - udtSetting.FYokeDepth
        End Select
        DrawAlternateCenterBack(YokeDepthBackSideWaist, BackFinLength, BExtension, 104, colUBack)
        gActiveCAD.SetLayer(, 104)
        gActiveCAD.SetColor(, colUBack)
        'Add Yoke Bottom Line
        Select Case udtStyle.YokeStyle
            ' YokeFollowsArmscye and the default both draw a straight yoke bottom from center back
            ' to the corner; ReverseRounded bends it through a point 0.25 in from center back.
            Case YokeStyleOption.YokeFollowsArmscye

                AddLineBP(YokeDepthBackSideWaist, YokeSideWaist)
            Case YokeStyleOption.ReverseRounded
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepthBackSideWaist.Y
                AddArcBP(YokeDepthBackSideWaist, dpP1, YokeSideWaist)

            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeSideWaist.Y
                AddLineBP(YokeDepthBackSideWaist, YokeSideWaist)

        End Select

        ' A fitted waist aligns the side waist with BArmDepth.X, while the side seam still runs up
        ' to the moved yoke corner.
        If udtStyle.WaistFit = WaistFitOption.Fitted Then
            BSideWaist.X = BArmDepth.X
        End If
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, YokeSideWaist)

        'Draw Back Waistline
        EmpireBackWaistline()

        dpP0.X = -(gdBodyWidth - 2)
        ' The label goes 2 in from center back and 1 above the yoke start.
        dpP0.Y = YokeDepthBackSideWaist.Y - 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Princess front with the yoke at the armscye top: the center panel is drawn on layer 100 and
    ''' the side front on layer 102. The side dart is closed by turning the armhole points about the
    ''' bust point, and only layer 102 is moved apart at the end.
    ''' </summary>
    Friend Sub DressArmscyePrincessYokedFront()
        Try
            GetExtensions(FExtension, BExtension)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            'Get Bodice Waist Length
            GetDressWaistLength(FrontFinLength, BackFinLength)


            'Get Bust Cup Size
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'Calculate Neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' FWDart is computed here for every waist option; the belted branch computes it again
            ' from the same inputs.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            Depth = udtMeas.Cf / 3 * 2

            'Calculate Front Side Bust Dart 
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Construct Front Bodice
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Create the front Yoke 
            YokeDepth = ArmscyeTop.Y

            ' ShoulderRight is the top of the princess seam on the center panel: the dart X at the
            ' yoke level.
            ShoulderRight.X = FUDartPoint.X
            ShoulderRight.Y = YokeDepth

            Select Case udtStyle.ULength
                Case 2 'Waistlines Belt
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0

                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                Case Else
                    udtStyle.BeltedFront = False
            End Select

            'Draw Front Armscye and dart
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' Four points are turned about the bust point by SideDartAngle at their own distances.
            ' ShoulderLeft and ArmscyeBottom are new side-panel points, while LArmMid and
            ' FArmDepth are overwritten in place.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)


            'Draw Shoulder Yoke
            ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
            ' The empire darts and lengths are set in both waist options here. For the non-belted
            ' waist, the dart legs are then taken from the empire dart globals.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            If udtStyle.ULength <> 2 Then
                WaistRightDart.X = gdpEmpireFRDart.X
                WaistRightDart.Y = gdpEmpireFRDart.Y
                WaistLeftDart.X = gdpEmpireFLDart.X
                WaistLeftDart.Y = gdpEmpireFLDart.Y
            End If
            'Construct Front Neckline
            CfNeckPt.X = 0
            CfNeckPt.Y = ArmscyeTop.Y
            'Front Neckline End Pts
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)
            dpP1.X = 0
            dpP1.Y = YokeDepth
            ' The yoke line on the center panel runs level from ShoulderRight to center front.
            AddLineBP(ShoulderRight, dpP1)

            AddLineBP(ShoulderRight, FUDartPoint)
            ' Notches go 2 units from the bust point along the princess seam and along the right
            ' dart leg.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            Select Case udtStyle.ULength
                Case 2 'Waistlines Belt
                    ' Belted waist only: the right dart leg is drawn to the waist, the same
                    ' notches are placed again, and the center panel's waist runs from center
                    ' front to that leg.
                    AddLineBP(WaistRightDart, FUDartPoint)
                    Locate(FUDartPoint, ShoulderRight, 2, P0)
                    Locate(FUDartPoint, WaistRightDart, 2, P1)
                    FilledRectangleMarking(P0)
                    FilledRectangleMarking(P1)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    AddLineBP(dpP0, WaistRightDart)

            End Select

            ' From here the side front is drawn on layer 102 in its own color.
            gActiveCAD.SetLayer(, 102)
            gActiveCAD.SetColor(, colUSFront)
            ' The side panel's top edge joins the turned yoke point to the turned armscye top, and
            ' the lower armscye arc is drawn through the turned points.
            AddLineBP(ShoulderLeft, ArmscyeBottom)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            ' The side panel's princess edge runs from ShoulderLeft to a notch 2 from the bust
            ' point, then arcs through a point 1.75 along the left dart leg to the notch at 2.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, P1)
            AddLineBP(FSideWaist, FArmDepth)
            Select Case udtStyle.ULength
                Case 2 'Draw Waistline
                    AddLineBP(WaistLeftDart, P1)
                    AddLineBP(FSideWaist, WaistLeftDart)
            End Select
            ' The grainline runs vertically 4 units toward center front from the arm depth, down
            ' to 3 past the waistline.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            'Draw Waistline
            Select Case udtStyle.ULength
                ' The belted waist lengths follow the other fronts. The empire princess waistline
                ' helper gets the left notch P1 and the bust point.
                Case 2  'Draw Skirt Waistline
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    If udtStyle.NumFTorsoDarts > 0 Then
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dDartWidth * udtStyle.NumFTorsoDarts)
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                    End If
                    gdFWaistLength = FWaist
                    gdFStWaistLen = gdFWaistLength
                Case Else  'Draw Empire Option Waistline
                    EmpirePrincessFrontWaistline(P1, FUDartPoint)
            End Select

            ' Two labels: "Front" just past the bust point on layer 100, and "Side Front" near the
            ' arm depth on layer 102.
            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X + 4.25
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtStyle.ULength = 2 Then
                BeltFront() 'Draw belt with plackets
            End If
            ' Only layer 102 goes to SeparatePieces with the front offset; the center panel stays
            ' where it was drawn.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

        Catch ex As Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Princess back with a yoke: the back panel is on layer 104 and the side back on layer 105,
    ''' and the waist always uses the empire princess waistline. Both layers are moved apart, with
    ''' the side back offset and the back 5 units further.
    ''' </summary>
    Friend Sub DressShoulderPrincessYokedBack()
        Dim YokeDepthBackSideWaist As New Point2d
        GetDressWaistLength(FrontFinLength, BackFinLength)

        'Get Back Dart Points
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        'Calculate Neckline and Shoulder points
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        'Get Back Side Waist Dart Width
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Depth uses the front rule Cf / 3 * 2 here, and CbWaist is the same difference that
        ' DressYokedBack calls Ease. Cf 15 and Cb 16 give Depth 10 and CbWaist 3.
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - (udtSetting.BYokeDepth)
        ' The yoke is kept at least 0.25 below the arm depth; for example, arm depth 10 pushes a
        ' yoke of 8 to 10.25.
        If YokeDepth < BArmDepth.Y Then
            YokeDepth = BArmDepth.Y + 0.25
        End If
        YokeDepthBackSideWaist.X = -gdBodyWidth
        YokeDepthBackSideWaist.Y = YokeDepth

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        GetEmpireFinLength(FrontFinLength, BackFinLength)

        'Create the Princess Dart for the back and side back bodices
        CalcBackShoulderDarts()

        UArmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        ' The armscye points follow the DressYokedBack rule with CbWaist in place of Ease, so
        ' shoulder Y 2 and Depth 10 give ArmscyeTop.Y 5.2 before the level, Armdrop and CbWaist
        ' terms.
        UArmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist
        ArmscyeTop.X = UArmMid.X - 0.01
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.4 + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist

        ' ShoulderLeft is the top of the back princess seam: the back dart X at the yoke level.
        ShoulderLeft.X = BUDartPoint.X
        ShoulderLeft.Y = YokeDepth

        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        GetExtensions(FExtension, BExtension)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ArmscyeDartedYokeBack(gdpBNeckPt, gdpBShldPt, UArmMid, ArmscyeTop, BArmDepth)

        'Draw Yoke Construction Lines
        DrawAlternateCenterBack(YokeDepthBackSideWaist, BackFinLength, BExtension, 104, colUBack)
        gActiveCAD.SetLayer(, 104)
        gActiveCAD.SetColor(, colUBack)
        dpP0.X = -gdBodyWidth
        dpP0.Y = ShoulderLeft.Y
        ' On the back panel, the yoke bottom runs from center back to ShoulderLeft, and the
        ' princess seam from there to the dart point.
        AddLineBP(dpP0, ShoulderLeft)
        AddLineBP(ShoulderLeft, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        ' The side back is drawn next on layer 105, starting with its yoke edge from the UArmMid
        ' column to ShoulderLeft.
        gActiveCAD.SetLayer(, 105)
        gActiveCAD.SetColor(, colUSBack)
        dpP0.X = UArmMid.X
        dpP0.Y = YokeDepth
        AddLineBP(dpP0, ShoulderLeft)
        dpP0.X = UArmMid.X
        dpP0.Y = YokeDepth
        AddLineBP(dpP0, ArmscyeTop)
        ' The straight armscye part from the yoke to ArmscyeTop is stored in gdBArmLine and
        ' counted in gdBArmLength.
        gdBArmLine = LINELENGTH(dpP0, ArmscyeTop)
        dpP1.X = BArmDepth.X - 0.25
        dpP1.Y = BArmDepth.Y
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot + gdBArmLine
        FilledCircleMarking(ArmscyeTop)

        'Draw the Back Princess bodice and side back bodice side seam/waist line
        AddLineBP(ShoulderLeft, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        'Draw Back Side Seam
        If udtStyle.WaistFit = WaistFitOption.Fitted Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        AddLineBP(BArmDepth, BSideWaist)

        'Draw the Back Center Grainline
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        'Draw the Empire Princess Waistline
        EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        ' The belt flag and back waist lengths are set only at the end, since this draft has no
        ' belted set-up before drawing.
        If udtStyle.ULength = 2 Then
            udtStyle.BeltedBack = True
            gdBWaistLength = BWaist
            gdBStWaistLen = gdBWaistLength
            BeltBack() 'Draw belt with plackets
        Else
            udtStyle.BeltedBack = False
        End If

        ' SeparatePieces first gets layer 105 with the offset, whose X goes into
        ' gdSideBackXOffset, and then layer 104 with that X minus 5. An offset X of 30 gives 30
        ' and 25.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Dartless front whose yoke seam sits low on center front and runs out to the armscye top,
    ''' with the gathers applied only to the armscye top and arm depth.
    ''' </summary>
    Friend Sub DressNoDartNeckYokeFront()
        Dim FrontBodiceSideWaist As New Point2d
        Dim YokeFrontSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            'Get Bust Cup Size
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            'Get Neckline and Gathers at Center Front
            GetExtensions(FExtension, BExtension)

            'Calculate Neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            'Get Front Bust Depth
            Depth = udtMeas.Cf / 3 * 2
            'Calculate Bust Level to Waistline Decrease
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            'Set Origins
            dpP0.X = -FChest
            dpP0.Y = Depth

            'Set Destination
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            'Select UWaist Option
            Select Case udtStyle.ULength
                Case 2 'Waistlines Belt
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0

                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                Case Else
                    udtStyle.BeltedFront = False
                    CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
                    GetEmpireFinLength(FrontFinLength, BackFinLength)
            End Select

            'Construct Front Bodice
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Create the Yoke Armscye
            FrontBodiceSideWaist.X = 0
            ' The yoke's center-front level is Cf minus neck depth plus twice BustAdj. For
            ' example, 15 - 3 + 0.5 = 12.5. The same value goes to NecklineYokeFront and starts
            ' the center front line.
            FrontBodiceSideWaist.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            YokeFrontSideWaist.X = 0
            YokeFrontSideWaist.Y = FrontFinLength - udtSetting.CfExtension
            'Front Neckline End Pts

            YokeGathersSideWaist.X = 0
            YokeGathersSideWaist.Y = FrontBodiceSideWaist.Y
            NecklineYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, FrontBodiceSideWaist.Y)
            DrawAlternateCenterFront(YokeGathersSideWaist, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)

            ' The gathers work as in the armscye-yoke front: a shift toward the side when fitted,
            ' or a turn about the side waist with ArmscyeTop re-levelled when not fitted.
            Select Case udtStyle.WaistFit
                'Draw Front Armscye and dart
                Case WaistFitOption.Fitted
                    'Gathers
                    ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else 'Not fitted
                    'Gathers
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select

            ' The yoke seam is a straight line from center front to ArmscyeTop, and the lower arc
            ' is drawn under it.
            AddLineBP(YokeGathersSideWaist, ArmscyeTop)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)


            'Draw Front Side Seam
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            ' The side seam length is stored before a fitted waist makes the seam vertical.
            If udtStyle.WaistFit = WaistFitOption.Fitted Then
                FSideWaist.X = FArmDepth.X
            End If
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)


            'Draw Waistline
            Select Case udtStyle.ULength
                Case 2  'Draw Skirt Waistline
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)
                    If udtStyle.NumFTorsoDarts > 0 Then
                        PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dDartWidth * udtStyle.NumFTorsoDarts)
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                    End If
                    gdFWaistLength = FWaist
                    gdFStWaistLen = gdFWaistLength
                Case Else  'Draw Empire Option Waistline
                    EmpireFrontWaistline()
            End Select

            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'Add Belt with Waistline if Toggled
            If udtStyle.ULength = 2 Then
                udtStyle.BeltedFront = True
                gdFWaistLength = FWaist
                gdFStWaistLen = gdFWaistLength
                BeltFront() 'Draw belt with plackets
            Else
                udtStyle.BeltedFront = False
            End If

        Catch ex As Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of the neckline yoke: the yoke level comes from Cb minus BNeckDepth and is
    ''' used for both NecklineYokeBack and the start of the center back line.
    ''' </summary>
    Friend Sub DressNoDartNeckYokeBack()
        Dim YokeBackSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Dim YokeDepthBackSideWaist As New Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        'Calculate Neckline
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        'Get Back Dart Points
        GetBackDartPoint(BUDartPoint, BLDartPoint)


        ' The back arm depth is half of Cb at the chest width from center back; both waist
        ' branches below reset it before CalcBackArmDepth.
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        'Select UWaist Option
        Select Case udtStyle.ULength
            Case 2 'Waistlines Belt
                udtStyle.BeltedBack = True
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = BackFinLength
                BWDart = GetBackDartWidth(BWaist, BHip)
                WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
                WaistLeftDart.Y = 0
                WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
                WaistRightDart.Y = 0
                If udtStyle.BeltedBack = True Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                    Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                    Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
                End If
                dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            Case Else
                udtStyle.BeltedBack = False
                CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
                GetEmpireFinLength(FrontFinLength, BackFinLength)
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                If udtStyle.WaistFit = WaistFitOption.Fitted Then
                    BSideWaist.X = BArmDepth.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        End Select

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The shoulder point is relocated from the back neck point using the front shoulder length
        ' as the distance, as in the other dartless backs.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 1 + (0.875)
        UArmMid.Y = ShoulderPt.Y - (0.75)
        ArmscyeTop.X = UArmMid.X - (0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        'Set Yoke Depth
        Select Case udtStyle.YokeStyle
            Case 1
                'Yoke follows the armscye
                YokeDepth = ArmscyeTop.Y
            Case Else
                'Yoke moved up from armscye
                YokeDepth = ArmscyeTop.Y - (udtSetting.BYokeDepth)
        End Select

        YokeBackSideWaist.X = -gdBodyWidth
        ' The neckline yoke level is Cb - BNeckDepth. For example, 16 - 1 = 15.
        YokeBackSideWaist.Y = udtMeas.Cb - udtSetting.BNeckDepth
        YokeGathersSideWaist.X = -gdBodyWidth
        YokeGathersSideWaist.Y = BackFinLength - udtSetting.CbExtension
        YokeDepthBackSideWaist.X = -gdBodyWidth
        YokeDepthBackSideWaist.Y = YokeBackSideWaist.Y
        GetExtensions(FExtension, BExtension)

        'Create DartNeckYokeShoulder
        NecklineYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeBackSideWaist.Y)
        DrawAlternateCenterBack(YokeDepthBackSideWaist, BackFinLength, BExtension, 104, colUBack)
        gActiveCAD.SetLayer(, 104)
        gActiveCAD.SetColor(, colUBack)

        ' Fitted gathers move the armscye top and arm depth toward the side; not fitted, they turn
        ' about BSideWaist by the negated angle.
        Select Case udtStyle.WaistFit
            Case WaistFitOption.Fitted
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else 'Not fitted
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        'Draw Shoulder Yoke
        AddLineBP(YokeDepthBackSideWaist, ArmscyeTop)

        'Draw top Back armscye and dart
        dpP1.X = ArmscyeTop.X
        ' The lower back armscye arc bends through a point 0.25 above ArmscyeTop; its length joins
        ' the gdBArmTop global in gdBArmLength.
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)

        'Draw Back Side Seam
        If udtStyle.WaistFit = WaistFitOption.Fitted Then
            BSideWaist.X = BArmDepth.X
        End If
        ' The global side waist is updated before the side seam is drawn, after a fitted waist has
        ' made the seam vertical.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, BArmDepth)

        'Draw Back Waistline
        Select Case udtStyle.ULength
            Case 2 'Draw Waistline
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
                If udtStyle.NumBTorsoDarts > 0 Then
                    PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - (dDartWidth * udtStyle.NumBTorsoDarts)
                Else
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
                End If
                gdBWaistLength = BWaist
                gdBStWaistLen = gdBWaistLength
            Case Else 'Draw Empire Option Waistline
                EmpireBackWaistline()
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        If udtStyle.ULength = 2 Then
            BeltBack() 'Draw belt with plackets
        End If
        ' The back is moved on layer 104 by the offset, and its X is kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Front-only tuxedo yoke. TuxedoYokeFront places the yoke's side corner from the neck point,
    ''' and the yoke level comes straight from the FYokeDepth setting. The gathers and the armhole
    ''' are then handled as in the shoulder-yoke front.
    ''' </summary>
    Friend Sub DressTuxedoYoke()
        Dim YokeFrontSideWaist As New Point2d
        Dim YokeGathersSideWaist As New Point2d
        Dim YokeSideWaist As New Point2d
        Dim YokeBackSideWaist As New Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            'Get Bust Cup Size
            BustCupAdjustment(BustAdj)

            'Get Front Dart Points
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetExtensions(FExtension, BExtension)

            'Calculate Neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            'Get Front Bust Depth
            Depth = udtMeas.Cf / 3 * 2
            'Calculate Bust Level to Waistline Decrease
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            'Calculate Front Side Bust Dart 
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Set Origins
            dpP0.X = -FChest
            dpP0.Y = Depth

            'Set Destination
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            'Select UWaist Option
            Select Case udtStyle.ULength
                Case 2 'Waistlines Belt
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0

                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                Case Else
                    udtStyle.BeltedFront = False
                    CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
                    GetEmpireFinLength(FrontFinLength, BackFinLength)
            End Select

            'Construct Front Bodice
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' YokeDepth is the FYokeDepth setting used directly as a Y value; a setting of 6 puts
            ' the yoke bottom at Y 6.
            YokeDepth = udtSetting.FYokeDepth

            'Create the Yoke
            TuxedoYokeFront(NeckPt, YokeSideWaist, BustAdj, YokeDepth)

            'Set NeckPt to CF Neckpt
            YokeBackSideWaist.X = 0
            YokeBackSideWaist.Y = udtMeas.Cf - udtSetting.FNeckDepth
            YokeFrontSideWaist.X = 0
            YokeFrontSideWaist.Y = FrontFinLength - udtSetting.CfExtension
            'Front Neckline End Pts
            YokeGathersSideWaist.X = 0
            YokeGathersSideWaist.Y = YokeDepth
            ' The center front line starts at the yoke level, below the tuxedo yoke.
            DrawAlternateCenterFront(YokeGathersSideWaist, FrontFinLength, FExtension, 100, colUFront)
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)

            ' A zero YokeGathers leaves every point as built. Otherwise the four armhole points
            ' are shifted (fitted) or turned about the side waist (not fitted).
            Select Case udtStyle.WaistFit
                Case WaistFitOption.Fitted
                    If udtSetting.YokeGathers <> 0 Then
                        ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
                        UArmMid.X = UArmMid.X - udtSetting.YokeGathers
                        ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                        FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                    End If
                Case Else 'Not fitted
                    If udtSetting.YokeGathers <> 0 Then
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If
            End Select

            'Draw Shoulder Yoke
            AddLineBP(ShoulderPt, YokeSideWaist)

            ' ReverseRounded: dpP0 is 1 unit toward center front from the yoke corner, and its
            ' distance to center front is the leg length. For example, corner X -5 gives dpP0 X -4
            ' and length 4. P0 comes from Locate toward the corner, and an arc through X -0.25
            ' joins center front to P0.
            Select Case udtStyle.YokeStyle
                Case YokeStyleOption.ReverseRounded
                    dpP0.X = YokeSideWaist.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth
                    LegLength = LINELENGTH(dpP0, dpP1)
                    Locate(dpP0, YokeSideWaist, LegLength, P0)
                    ' Draw a line if Style is Reverse Curved
                    AddLineBP(P0, YokeSideWaist)

                    dpP2.X = -(0.25)
                    dpP2.Y = YokeDepth
                    AddArcBP(dpP1, dpP2, P0)
                ' YokeFollowsArmscye runs one straight line from center front to the yoke corner.
                Case YokeStyleOption.YokeFollowsArmscye
                    dpP0.X = 0
                    dpP0.Y = YokeDepth
                    AddLineBP(dpP0, YokeSideWaist)
                ' The default style turns a corner: a short line from the yoke corner to 1 unit
                ' inside it, then a level line to center front.
                Case Else
                    ' Draw a line perpendicular
                    dpP0.X = YokeSideWaist.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth

                    AddLineBP(dpP0, YokeSideWaist)
                    ' Draw a line perpendicular
                    AddLineBP(dpP0, dpP1)

            End Select

            'Draw Top Front Armscye and dart
            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            ' This Sub stores gdFArmTop from its own upper arc, so gdFArmLength adds two arcs from
            ' this draft.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)

            'Draw Front Side Seam
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtStyle.WaistFit = WaistFitOption.Fitted Then
                FSideWaist.X = FArmDepth.X
            End If
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)

            'Draw Waistline
            Select Case udtStyle.ULength
                Case 2  'Draw Skirt Waistline
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)
                    If udtStyle.NumFTorsoDarts > 0 Then
                        PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                        ' With darts, the dart deduction applies only when belted; without darts,
                        ' a belted front keeps FWaist and an unbelted one uses the drawn waist
                        ' line.
                        If udtStyle.BeltedFront = True Then
                            gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - (dDartWidth * udtStyle.NumFTorsoDarts)
                        End If
                        gdFWaistLength = FWaist
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                        If udtStyle.BeltedFront = True Then
                            gdFWaistLength = FWaist
                        Else
                            gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                        End If
                    End If
                    gdFStWaistLen = gdFWaistLength
                Case Else  'Draw Empire Option Waistline
                    EmpireFrontWaistline()
            End Select

            ' The label goes 3 units toward center front from the arm depth, at Depth.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'Add Belt with Waistline if Toggled
            If udtStyle.ULength = 2 Then
                ' For the belt option, the flag and both waist lengths are set to FWaist just
                ' before BeltFront draws the belt.
                udtStyle.BeltedFront = True
                gdFWaistLength = FWaist
                gdFStWaistLen = gdFWaistLength
                BeltFront() 'Draw belt with plackets
            Else
                udtStyle.BeltedFront = False
            End If

        Catch ex As Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)

        End Try
    End Sub
End Module
