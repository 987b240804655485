' Computes the quarter-body widths (chest, waist, hip), the side-waist positions, the dart apex
' positions and the empire-line dart ends for a bodice pattern, then draws dart centres and legs.
' The sizing routines read udtMeas, udtSetting and udtStyle, return widths through ByRef arguments
' and also store them in the gd* globals. Those widths feed GetFrontSideWaist and
' GetBackSideWaist, whose side-waist points feed CalcEmpireFrontDarts and CalcEmpireBackDarts,
' which publish the gdp* points. Several routines reuse the module-level points below as scratch,
' so a value left in one of them is only meaningful until the next call that writes it.
Option Strict Off
Option Explicit On
Module modDartCalculations
    ''' <summary>
    ''' Set by CalcEmpireFrontDarts and CalcEmpireBackDarts respectively; a value of zero or less
    ''' makes the two waist dart legs collapse onto the dart's X position.
    ''' </summary>
    Private FWDart As Double
    Private BWDart As Double
    ''' <summary>
    ''' Shared between the front and back empire routines; whichever ran last leaves its leg ends
    ''' here.
    ''' </summary>
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    ''' <summary>
    ''' Where a sub's parameter has the same name, the parameter hides these fields. GetChest
    ''' therefore writes the module FHip/BHip, and GetHip writes the module FChest/BChest.
    ''' </summary>
    Private FChest As Double
    Private BChest As Double
    Private FHip As Double
    Private BHip As Double
    ''' <summary>
    ''' Scratch point that CalcEmpire* and Measure*Waistline overwrite to build a horizontal helper
    ''' line.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FSideWaist As Point2d
    ''' <summary>
    ''' Written by TrueDartEnd: the angle and leg length used to build the mirrored leg point P4.
    ''' </summary>
    Private dAngle As Double
    Private LegLength As Double
    ''' <summary>
    ''' Int1 and P0 receive the waistline intersection in Measure*Waistline; P4 receives
    ''' TrueDartEnd's turned leg end.
    ''' </summary>
    Private Int1 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d

    Friend Sub CalcEmpireFrontDarts(ByVal FArmDepth As Point2d, ByVal FUDartPoint As Point2d, ByVal FrontFinLength As Double, ByVal FWaist As Double, ByVal FHip As Double, ByRef FSideWaist As Point2d)
        Dim SideHem As Point2d

        ' Computes the dart width first, because the branch below depends on whether it is
        ' positive.
        FWDart = GetFrontDartWidth(FWaist, FHip)

        ' For ULength 2 or 3, the side waist slides along the line from FArmDepth through
        ' FSideWaist to where that line meets a horizontal line at FrontFinLength (points x=0 and
        ' x=-20 define that line).
        If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            SideHem.X = 0
            SideHem.Y = FrontFinLength
            dpP0.X = -20
            dpP0.Y = FrontFinLength
            FindInt(FArmDepth, FSideWaist, SideHem, dpP0, FSideWaist)
        End If

        If FWDart > 0 Then
            ' The legs sit half the dart width on each side of the apex X. Example: apex X -4 and
            ' width 1.5 give legs at -4.75 and -3.25.
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                ' The repositioning uses the leg end as its own output, so each Locate call reads
                ' and overwrites the same point.
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = FUDartPoint.X
            WaistRightDart.X = FUDartPoint.X
        End If

        ' Whatever branch ran, all three points end up on the FrontFinLength level, so Y values
        ' from earlier steps never survive.
        FSideWaist.Y = FrontFinLength
        WaistRightDart.Y = FrontFinLength
        WaistLeftDart.Y = FrontFinLength

        ' Side 1 mirrors the X values about x=0. Any other giFBodySide value leaves the gdp*
        ' globals unchanged.
        Select Case giFBodySide
            Case 0
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y

                gdpEmpireFRDart.X = WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y

                gdpEmpireFLDart.X = WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
            Case 1
                gdpFSideWaist.X = -FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y

                gdpEmpireFRDart.X = -WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y

                gdpEmpireFLDart.X = -WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
        End Select
    End Sub

    Friend Sub CalcEmpireBackDarts(ByVal BArmDepth As Point2d, ByVal BUDartPoint As Point2d, ByVal BackFinLength As Double, ByVal BWaist As Double, ByVal BHip As Double, ByRef BSideWaist As Point2d)
        Dim SideHem As Point2d

        BWDart = GetBackDartWidth(BWaist, BHip)

        If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            ' The back side seam is measured from -gdBodyWidth, so the helper line runs 20 units
            ' further left from there.
            SideHem.X = -gdBodyWidth
            SideHem.Y = BackFinLength
            dpP0.X = SideHem.X - 20
            dpP0.Y = BackFinLength
            FindInt(BArmDepth, BSideWaist, SideHem, dpP0, BSideWaist)
        End If

        If BWDart > 0 Then
            WaistLeftDart.X = BUDartPoint.X - BWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = BUDartPoint.X + BWDart / 2
            WaistRightDart.Y = 0

            If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = BUDartPoint.X
            WaistRightDart.X = BUDartPoint.X
        End If

        BSideWaist.Y = BackFinLength
        WaistRightDart.Y = BackFinLength
        WaistLeftDart.Y = BackFinLength

        ' Unlike the front routine, the back points are published without any mirroring by body
        ' side.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        gdpEmpireBRDart.X = WaistRightDart.X
        gdpEmpireBRDart.Y = WaistRightDart.Y

        gdpEmpireBLDart.X = WaistLeftDart.X
        gdpEmpireBLDart.Y = WaistLeftDart.Y
    End Sub

    Friend Sub GetChest(ByRef FChest As Double, ByRef BChest As Double)
        ' Each quarter is (circumference + ease) / 4 scaled by StretchReduction. Example: ChestCir
        ' 36, ChestEase 2 and StretchReduction 1 give 9.5 for both front and back.
        FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction

        ' WaistFit 3 raises chest and hip to the larger of the two, giving a straight side. When
        ' they are equal, the Else branch changes nothing.
        If udtStyle.WaistFit = 3 Then
            If FHip > FChest Then
                FChest = FHip
                BChest = BHip
            ElseIf FChest > FHip Then
                FHip = FChest
                BHip = BChest
            Else
                FChest = FHip
                BChest = BHip
            End If
        End If

        ' SideArmPoint moves width from back to front, or from front to back when negative, and
        ' keeps the total the same. With 9.5 each, 0.5 gives front 10 and back 9, while -0.5 gives
        ' front 9 and back 10.
        If udtSetting.SideArmPoint > 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        ' Hip globals here come from the module fields and carry no SideArmPoint shift. GetHip
        ' overwrites these same four globals, so the last of the two calls decides them.
        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    Friend Sub GetWaist(ByRef FWaist As Double, ByRef BWaist As Double)
        ' Same quarter formula as chest, but WaistFit 3 does not equalise the waist, and no
        ' globals are written.
        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction

        If udtSetting.SideArmPoint > 0 Then
            FWaist = FWaist + udtSetting.SideArmPoint
            BWaist = BWaist - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FWaist = FWaist + udtSetting.SideArmPoint
            BWaist = BWaist + Math.Abs(udtSetting.SideArmPoint)
        End If
    End Sub

    Friend Sub GetHip(ByRef FHip As Double, ByRef BHip As Double)
        ' Chest is recomputed into the module fields so that the WaistFit 3 comparison can be
        ' made. Only the hip values get the SideArmPoint shift below.
        FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction

        If udtStyle.WaistFit = 3 Then
            If FHip > FChest Then
                FChest = FHip
                BChest = BHip
            ElseIf FChest > FHip Then
                FHip = FChest
                BHip = BChest
            Else
                FChest = FHip
                BChest = BHip
            End If
        End If

        If udtSetting.SideArmPoint > 0 Then
            FHip = FHip + udtSetting.SideArmPoint
            BHip = BHip - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FHip = FHip + udtSetting.SideArmPoint
            BHip = BHip + Math.Abs(udtSetting.SideArmPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    Friend Sub GetSwimwearChest(ByRef FChest As Double, ByRef BChest As Double)
        ' Swimwear widths use no ease. The hip globals are copied from the module FHip/BHip, so
        ' they hold whatever GetChest or earlier state left there.
        FChest = udtMeas.ChestCir / 4 * udtSetting.StretchReduction
        BChest = udtMeas.ChestCir / 4 * udtSetting.StretchReduction
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    Friend Sub GetSwimwearWaist(ByRef FWaist As Double, ByRef BWaist As Double)
        FWaist = udtMeas.WaistCir / 4 * udtSetting.StretchReduction
        BWaist = udtMeas.WaistCir / 4 * udtSetting.StretchReduction
    End Sub

    Friend Sub GetSwimwearHip(ByRef FHip As Double, ByRef BHip As Double)
        ' The same ease-free quarter formula as the other swimwear routines, stored in the hip
        ' globals as well.
        FHip = udtMeas.HipCir / 4 * udtSetting.StretchReduction
        BHip = udtMeas.HipCir / 4 * udtSetting.StretchReduction
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    Friend Sub TrueSideDartEnd(ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d, ByRef SideTop As Point2d, ByRef SideBottom As Point2d)
        '//Mark dart center and dart end
        DrawDartCenter(SideDartCenter, SideDartPt)
        modFunctionCalls.AddLineBP(SideTop, SideDartCenter)
        modFunctionCalls.AddLineBP(SideBottom, SideDartCenter)
    End Sub

    Friend Sub TrueDartEnd(ByRef DartTop As Point2d, ByRef DartBottom As Point2d, ByRef IntPt As Point2d, ByRef DartPoint As Point2d, ByRef DartPt As Point2d)
        Dim LineMid As Point2d

        ' The midpoint of the dart opening is the first estimate of the dart centre.
        LocateMid(DartTop, DartBottom, LineMid)

        dAngle = CalcAngle(DartBottom, DartPoint, IntPt)
        LegLength = LINELENGTH(DartPoint, DartBottom)
        ' Turning the DartBottom-DartPoint leg through pi minus the measured angle gives P4. The
        ' centre is then moved to where the DartPoint-LineMid line crosses DartBottom-P4.
        LinePt(DartBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(DartPoint, LineMid, DartBottom, P4, LineMid)

        ' The dart end lies udtSetting.UFDartLength from DartPoint toward the corrected centre.
        ' This upper-front length is used for every dart passed in.
        Locate(DartPoint, LineMid, udtSetting.UFDartLength, DartPt)

        '//Mark dart center and dart end
        DrawDartCenter(LineMid, DartPt)
        modFunctionCalls.AddLineBP(DartTop, LineMid)
        modFunctionCalls.AddLineBP(DartBottom, LineMid)
    End Sub

    Friend Sub TrueWaistDartEnd(ByRef WaistDartPt As Point2d, ByRef WaistDartCenter As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        '//Mark dart center and dart end
        DrawDartCenter(WaistDartPt, WaistDartCenter)
        modFunctionCalls.AddLineBP(WaistRightDart, WaistDartCenter)
        modFunctionCalls.AddLineBP(WaistLeftDart, WaistDartCenter)
    End Sub

    Friend Sub MeasureFrontWaistline(ByRef CfNeck As Point2d, ByRef CfHem As Point2d, ByRef FArmDepth As Point2d, ByRef SideHem As Point2d)
        ' P0 is found along the centre-front line at a distance equal to CfNeck.Y. A point one
        ' unit to its left gives a horizontal line for FindInt.
        Locate(CfNeck, CfHem, CfNeck.Y, P0)
        dpP0.X = P0.X - 1
        dpP0.Y = P0.Y

        ' The waist length is the distance from the centre line to where that horizontal line
        ' meets the side seam FArmDepth-SideHem.
        FindInt(dpP0, P0, FArmDepth, SideHem, Int1)
        gdFWaistLength = LINELENGTH(P0, Int1)
    End Sub

    Friend Sub MeasureBackWaistline(ByRef CbNeck As Point2d, ByRef CbHem As Point2d, ByRef gdpBArmDepth As Point2d, ByRef BSideHem As Point2d)
        Locate(CbNeck, CbHem, CbNeck.Y, P0)
        ' The back offset goes one unit to the right, because the back side seam lies on the other
        ' side of centre back.
        dpP0.X = P0.X + 1
        dpP0.Y = P0.Y

        FindInt(dpP0, P0, gdpBArmDepth, BSideHem, Int1)
        gdBWaistLength = LINELENGTH(P0, Int1)
    End Sub

    Friend Sub GetFrontDartPoint(ByRef FUDartPoint As Point2d, ByRef FLDartPoint As Point2d)
        '//Get Point of Dart
        '//Get position of dart.  Center dart will be at measured front torso dart position
        Select Case giFBodySide
            Case 0
                FUDartPoint.X = -udtSetting.FTorsoDartPosition
                ' The apex height is 44% of Cb less the upper dart length. Example: Cb 16 and
                ' UFDartLength 4 give 7.04 - 4 = 3.04. The lower apex lies LFDartLength below
                ' zero.
                FUDartPoint.Y = udtMeas.Cb * 0.44 - udtSetting.UFDartLength
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
            Case 1
                FUDartPoint.X = udtSetting.FTorsoDartPosition
                FUDartPoint.Y = udtMeas.Cb * 0.44 - udtSetting.UFDartLength
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
        End Select
    End Sub

    Friend Sub GetBackDartPoint(ByRef BUDartPoint As Point2d, ByRef BLDartPoint As Point2d)
        '//Get Point of Dart
        '//Get position of dart.  Center dart will be at measured back torso dart position
        Select Case giBBodySide
            Case 0
                ' The back position is measured from -gdBodyWidth. Side 0 moves it right by
                ' BTorsoDartPosition and side 1 moves it left.
                BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                BUDartPoint.Y = udtMeas.Cb * 0.44 - udtSetting.UBDartLength
                BLDartPoint.X = BUDartPoint.X
                BLDartPoint.Y = -udtSetting.LBDartLength
            Case 1
                BUDartPoint.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition)
                BUDartPoint.Y = udtMeas.Cb * 0.44 - udtSetting.UBDartLength
                BLDartPoint.X = BUDartPoint.X
                BLDartPoint.Y = -udtSetting.LBDartLength
        End Select
    End Sub

    Friend Sub GetFrontSideWaist(ByVal FChest As Double, ByVal FWaist As Double, ByVal FHip As Double, ByRef FSideWaist As Point2d)
        ' X is the negative side width. Hip-based widths lose 0.75; for example, FHip 10 gives X
        ' -9.25. A WaistFit outside 1 to 3 leaves X as passed in.
        Select Case udtStyle.WaistFit
            Case 1

                If udtStyle.NumFTorsoDarts > 0 Then
                    FSideWaist.X = -(FHip - 0.75)
                    gdFrontWaist = FHip - 0.75
                Else
                    ' Without torso darts, only garment type 5 keeps the reduced hip width; every
                    ' other type uses the waist.
                    Select Case giGarmentType
                        Case 5
                            FSideWaist.X = -(FHip - 0.75)
                            gdFrontWaist = FHip - 0.75
                        Case Else
                            FSideWaist.X = -FWaist
                            gdFrontWaist = FWaist
                    End Select
                End If
            Case 2
                FSideWaist.X = -(FHip - 0.75)
                gdFrontWaist = FHip - 0.75
            Case 3
                ' Garment types 5, 6 and 8 use the hip width, and all other types use the chest.
                Select Case giGarmentType
                    Case 5
                        FSideWaist.X = -FHip
                        gdFrontWaist = FHip
                    Case 6, 8
                        FSideWaist.X = -FHip
                        gdFrontWaist = FHip
                    Case Else
                        FSideWaist.X = -FChest
                        gdFrontWaist = FChest
                End Select
        End Select

        FSideWaist.Y = 0
    End Sub

    Friend Sub GetBackSideWaist(ByVal BChest As Double, ByVal BWaist As Double, ByVal BHip As Double, ByRef BSideWaist As Point2d)
        Select Case udtStyle.WaistFit
            Case 1

                If udtStyle.NumBTorsoDarts > 0 Then
                    ' X is gdBodyWidth minus the width, negated. Example: gdBodyWidth 20 and BHip
                    ' 10 give -(20 - 9.25) = -10.75.
                    BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                Else
                    Select Case giGarmentType
                        Case 5
                            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                        Case Else
                            BSideWaist.X = -(gdBodyWidth - BWaist)
                    End Select
                End If

                ' For WaistFit 1, gdBackWaist is BWaist whichever X branch ran.
                gdBackWaist = BWaist
            Case 2
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                gdBackWaist = BHip - 0.75
            Case 3
                Select Case giGarmentType
                    Case 5
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        gdBackWaist = BHip
                    Case 6, 8
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        gdBackWaist = BHip
                    Case Else
                        BSideWaist.X = -(gdBodyWidth - BChest)
                        gdBackWaist = BChest
                End Select
        End Select

        BSideWaist.Y = 0
    End Sub
    Friend Sub GetBackSideWaist1(ByVal BChest As Double, ByVal BWaist As Double, ByVal BHip As Double, ByRef BSideWaist As Point2d)
        Dim BackWaistReduced As Double

        ' BackWaistReduced stays zero, so the subtractions below leave the widths unchanged.
        BackWaistReduced = 0

        Select Case udtStyle.WaistFit
            Case 1

                If udtStyle.NumBTorsoDarts > 0 Then
                    BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                Else
                    BSideWaist.X = -(gdBodyWidth - BWaist)
                End If

                gdBackWaist = BWaist
            Case 2
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                gdBackWaist = BHip - 0.75 - BackWaistReduced
            Case 3
                ' Only garment type 6 uses the hip width here; all other types, including 5 and 8,
                ' use the chest.
                Select Case giGarmentType
                    Case 6
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        gdBackWaist = BHip
                    Case Else
                        BSideWaist.X = -(gdBodyWidth - BChest)
                        gdBackWaist = BChest - BackWaistReduced
                End Select
        End Select

        ' Y is reset to zero for every WaistFit value, including ones that leave X untouched.
        BSideWaist.Y = 0
    End Sub

End Module
