' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports CADEngineCameo.NET.CADConstants
Imports System.Math

Partial Module modDressBodicesYoked

    Dim dpP0, dpP1, dpP2 As Point2d
    Dim LegLength As Double
    Dim P0, P1, P2 As Point2d
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FChest As Double
    Dim BChest As Double
    Dim HemAllowance As Double
    Dim CfNeckPt As Point2d
    Dim FExtension As Double
    Dim FLDartPoint, BLDartPoint, BUDartPoint As Point2d
    Dim FArmDepth, BArmDepth As Point2d
    Dim BExtension As Double
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim ShoulderPt, NeckPt, BNeckPt, UArmMid, LArmMid As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideTop, SideBottom, SideDartPt As Point2d
    Dim WaistRightDart, WaistLeftDart As Point2d
    Dim BWDart As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist, FSideHip, BSideWaist, BSideHip As Point2d
    Dim FUDartPoint As Point2d
    Dim FWDart As Double
    Dim FHip, BHip As Double
    Dim BustAdj As Double
    Dim dAngle As Double
    Dim BWaist As Double
    Dim CbWaist, dDartWidth As Double
    Dim YokeDepth As Double

    ''' <summary>
    ''' Draws only a tuxedo-yoked front, on layer 100.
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
            CalcNeckShoulderPoints()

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
            ' YokeDepth is taken straight from FYokeDepth as a Y position, not subtracted from Cf
            ' as in the other fronts.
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
            DrawAlternateCenterFront(YokeGathersSideWaist, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
            gActiveCAD.SetLayer(, 100)
            gActiveCAD.SetColor(, colUFront)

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

            Select Case udtStyle.YokeStyle
                Case YokeStyleOption.ReverseRounded
                    ' dpP0 sits 1 toward center front from the yoke side, and P0 is placed the
                    ' length of the level span away from dpP0 toward YokeSideWaist. A side X of -6
                    ' gives dpP0 at -5 and a span of 5.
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
                    ' The curve runs from center front through a point 0.25 out to P0.
                    AddArcBP(dpP1, dpP2, P0)
                Case YokeStyleOption.YokeFollowsArmscye
                    dpP0.X = 0
                    dpP0.Y = YokeDepth
                    AddLineBP(dpP0, YokeSideWaist)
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

            ' The label sits 3 toward center front from FArmDepth.
            dpP0.X = FArmDepth.X + 3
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

End Module
