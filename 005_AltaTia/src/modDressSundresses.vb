' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.Math

Partial Module modDressSundresses

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim LegLength As Double 'Distance from hip point to dartpoint or between back waist corners
    Dim P0 As Point2d
    Dim FrontFinLength As Double = 0 'Actual length of front skirt fin
    Dim BackFinLength As Double = 0 'Actual length of back skirt fin
    Dim SideFrontFinLength As Double = 0 'Actual length of front skirt fin at side seam
    Dim SideBackFinLength As Double = 0 'Actual length of back skirt fin at side seam
    Dim FChest As Double 'Front chest measure
    Dim BChest As Double 'Back chest measure
    Dim HemAllowance As Double 'Amount allowed for hem seams
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    Dim FExtension As Double
    Dim FLDartPoint As Point2d 'Location fo fron lower dart point spaced 1" off Cf for dart marking
    Dim BArmDepth As Point2d 'Point at Arm Depth
    Dim BUDartPoint As Point2d 'Back dart upper point
    Dim BExtension As Double
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d 'Points along armscye
    Dim ShoulderLeft As Point2d 'Point on front right shoulder at neck
    Dim ShoulderRight As Point2d 'Point on front right shoulder at neck
    Dim NeckPt As Point2d 'Neck point at shoulder
    Dim ShoulderPt As Point2d 'Shoulder point on right of front
    Dim LArmMid As Point2d 'holder for cross front shoulder segment
    Dim UarmMid As Point2d 'holder for cross back shoulder segment
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d 'Location of front right side chest dart
    Dim SideDartPt As Point2d 'Intersection of side chest dart and waistline
    Dim SideTop As Point2d 'Top end of side chest dart at chest
    Dim SideBottom As Point2d 'bottom end of side chest dart at waist
    Dim WaistLeftDart As Point2d 'Left end of front waistline at dart
    Dim WaistRightDart As Point2d 'Right end of front waistline at dart
    Dim Depth As Double 'Distance from top of waistline to neck point
    Dim FWaist As Double 'Front waist measure
    Dim FSideWaist As Point2d 'Front waistline at side seam
    Dim BSideWaist As Point2d 'Back waistline at side seam
    Dim FUDartPoint As Point2d 'Front high point of chest dart
    Dim BLDartPoint As Point2d 'Back dart low point
    Dim FHip As Double 'Front Hip measure
    Dim BHip As Double 'Bcck Hip measurement
    Dim BustAdj As Double
    Dim dAngle As Double
    Dim FArmDepth As Point2d
    Dim BWaist As Double

    ''' <summary>
    ''' Drafts the empire-style sundress front on layer 100 and then drafts the matching back.
    ''' </summary>
    Friend Sub DressSundressFront()
        Try

            'all waist length for front and back
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Final adjustment for bust cup
            FArmDepth.Y += BustAdj * 2.0#
            ''''Body block complete
            'Calculate waistline in relation to hipline

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Only necklines 3 and 22 are drawn for sundresses; any other choice is reset to 3, so
            ' the Case Else below handles 22 only.
            If udtStyle.FNeckline <> 3 AndAlso udtStyle.FNeckline <> 22 Then udtStyle.FNeckline = 3

            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf / 3 * 2 + 0.5 + udtSetting.FNeckDepth
            ' Replaces the FArmDepth.Y set by the bust cup step above. For example, Cf 15,
            ' FNeckDepth 1 and Armdrop 1 give a neck Y of 11.5 and an arm depth Y of 9.
            FArmDepth.Y = udtMeas.Cf / 3 * 2 - udtSetting.Armdrop

            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            DrawBustPt(BustAdj)

            Select Case udtStyle.FNeckline
                Case 3
                    ' The strap is StrapWidth wide, centred 1 inch toward center front from the
                    ' bust point and 2 above the neck. For example, FUDartPoint.X -4 and
                    ' StrapWidth 1 put its ends at X -4.5 and -5.5.
                    dpP0.X = FUDartPoint.X - 1 + udtSetting.StrapWidth / 2
                    dpP0.Y = CfNeckPt.Y + 2
                    dpP1.X = FUDartPoint.X - 1 - udtSetting.StrapWidth / 2
                    dpP1.Y = CfNeckPt.Y + 2
                    AddLineBP(dpP0, dpP1)
                    AddLineBP(CfNeckPt, dpP0)
                    AddLineBP(dpP1, FArmDepth)

                Case Else
                    dpP1.X = CfNeckPt.X - 0.25
                    dpP1.Y = CfNeckPt.Y
                    AddArcBP(CfNeckPt, dpP1, FArmDepth)

            End Select
            Select Case udtStyle.UClosure
                ' Closures 1 and 2 get a line at neck height out to the front extension.
                Case 1, 2
                    dpP0.X = 0.0#
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y
                    AddLineBP(dpP0, dpP1)
            End Select


            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            EmpireFrontWaistline()
            gdFWaistLength = FWaist
            If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)
            If udtStyle.ULength = 2 Then BeltFront()


            ' The back draft reuses the module fields, dpP0 included, so dpP0 is set again below
            ' before the front label is placed.
            DressSundressBack()

            ' The label is drawn after the back draft has run.
            dpP0.X = -4.0#
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the back on layer 104, offsets it from the front and stores gdBackXOffset.
    ''' </summary>
    Friend Sub DressSundressBack()
        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetBackDartPoint(BUDartPoint, BLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)

            GetWaist(FWaist, BWaist)
            Depth = udtMeas.Cf / 3 * 2
            ' Back X values are negative, measured from center back at -gdBodyWidth. For example,
            ' gdBodyWidth 20 and BChest 9 give an arm depth X of -11.5.
            BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
            BArmDepth.Y = Depth
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y

            CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
            ' Reads gdFSideseamLength, which is set while drafting the front, so the front must be
            ' drafted first.
            CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            ' Reset after CalcBackArmDepth so center back stays level with the final BArmDepth.
            CbNeckPt.X = -gdBodyWidth
            CbNeckPt.Y = BArmDepth.Y
            GetEmpireFinLength(FrontFinLength, BackFinLength)


            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)


            dpP1.X = -gdBodyWidth
            dpP1.Y = BArmDepth.Y
            AddLineBP(BArmDepth, dpP1)
            ' Waist fit 3 makes the back side seam vertical. The shared gdpBSideWaist is updated
            ' too, so later steps see the same point.
            If udtStyle.WaistFit = 3 Then
                BSideWaist.X = BArmDepth.X
                gdpBSideWaist.X = BSideWaist.X
            End If
            AddLineBP(BArmDepth, BSideWaist)
            EmpireBackWaistline()
            gdBWaistLength = BWaist
            If udtSetting.SeamAll > 0.0# Then AddSeams(104, colUBack, True)

            dpP0.X = -(gdBodyWidth - 1.0#)
            dpP0.Y = BArmDepth.Y - 2.0#
            gsPieceName = "Back"
            DrawText(dpP0, 104)


            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X

            'Draw peplum waistbelt shape on back
            If udtStyle.ULength = 2 Then BeltBack()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
