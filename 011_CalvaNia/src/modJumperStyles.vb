''' <summary>
''' Drafts the front and back pieces of two jumper styles: a sheath jumper and an empire-waist
''' jumper. Both front routines end by calling the matching back routine, so one call draws both
''' pieces. The front routine's Try/Catch therefore also catches errors thrown by the back routine,
''' which has no handler of its own. The module-level points and widths are shared scratch state:
''' the front routine leaves values in them, and the back routine partly overwrites them. Each
''' routine follows the same order: measurements, neckline, shoulder, armhole, side seam, darts or
''' waistline, then label and seams.
''' </summary>
Module modJumperStyles

    Dim colLayerColor As Color
    Dim SideFrontFinLength As Double = 0, SideBackFinLength As Double = 0
    Dim FUDartPoint As New Point2d, FLDartPoint As New Point2d, BLDartPoint As New Point2d
    Dim BArmDepth As New Point2d, ArmscyeTop As New Point2d, ArmscyeBottom As New Point2d
    Dim ShoulderLeft As New Point2d, ShoulderRight As New Point2d
    Dim NeckPt As New Point2d, ShoulderPt As New Point2d
    Dim BUDartPoint As New Point2d
    Dim LArmMid As New Point2d, UarmMid As New Point2d
    Dim FrontFinLength As Double = 0, BackFinLength As Double = 0
    Dim dpP0 As New Point2d, dpP1 As New Point2d, dpP2 As New Point2d
    Dim P0 As New Point2d, P1 As New Point2d, P2 As New Point2d, P3 As New Point2d
    Dim HemAllowance As Double = 0
    Dim BSideWaist As New Point2d
    Dim FChest As Double = 0, BChest As Double = 0
    Dim Depth As Double = 0, BWaist As Double = 0, FWaist As Double = 0
    Dim FSideWaist As New Point2d
    Dim FHip As Double = 0
    Dim FArmDepth As New Point2d
    Dim BHip As Double = 0
    Dim iLayerNum As Integer = 0
    '===============================================================================================================
    'Jumper Sheath Front
    '===============================================================================================================
    Friend Sub JumperSheathFront()
        Try
            ' The fin lengths, chest, waist and hip must all be filled in before any geometry is
            ' built from them.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Armhole depth is two thirds of Cf. For example, with Cf = 15 and Armdrop = 1, Depth
            ' is 10 and FArmDepth.Y is 10 − (1 + 2) = 7.
            Depth = udtMeas.Cf / 3 * 2

            ' The front underarm sits FChest to the left of x = 0.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - (udtSetting.Armdrop + 2)


            Call DrawNecklineFront(0.0#, FrontFinLength, 0.0#, Layer.UFront, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)

            Call DrawBustPt(0.0#)
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The same ShoulderPt is passed for the last three arguments, so every shoulder end
            ' point handed over coincides.
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, 0, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)
            Call DrawSheathFrontSideseam(FArmDepth, dpP0, dpP1, FSideWaist)
            ' Waist darts are drafted only when the style asks for at least one front torso dart.
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            'This is the end of the code for the the Front
            If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(Layer.UFront, colUFront, True)


            ' dpP0 was used for side-seam work above and is now reused as the label anchor, 3
            ' units left of the origin at armhole height.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"

            Call DrawStyleText(dpP0, 100)
            Call JumperSheathBack()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    '===============================================================================================================
    'Jumper Sheath Back
    '===============================================================================================================
    Friend Sub JumperSheathBack()
        ' Measurements are fetched again here, so this routine also works when called without the
        ' front routine.
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3 * 2
        ' Back X values are measured from x = −gdBodyWidth. For example, with gdBodyWidth = 20 and
        ' BChest = 9, the underarm is at x = −11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - (udtSetting.Armdrop + 2)
        ' With darts, the side waist uses the hip less 0.75. For example, BHip = 10 gives −(20 −
        ' 9.25) = −10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' Without back darts there is nothing to take in the waist, so the side waist moves in to
        ' the BWaist width.
        If udtStyle.NumBTorsoDarts = 0 Then BSideWaist.X = -(gdBodyWidth - BWaist)

        Call DrawNecklineBack(BackFinLength, Layer.UBack, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)
        ' The back neck and shoulder come from the shared gdpBNeckPt and gdpBShldPt. NeckPt and
        ' ShoulderPt still hold the front's values until these copies are made.
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Call DrawBackShoulderLine(NeckPt, ShoulderPt)
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        ' In this routine, side-seam and dart drafting happen before the skirt, because the skirt
        ' starts from BSideWaist.
        Call DrawSheathBackSideseam(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

        If giGarmentType <> 5 Then Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y

        gsPieceName = "Back"

        Call DrawText(dpP0, 104)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(Layer.UBack, colUBack, True)
        ' The offset is computed into dpP0 after the label has already been placed from it. The
        ' back layer is then shifted away from the front by that offset.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(Layer.UBack, dpP0)
    End Sub
    '===============================================================================================================
    'Empire-Waist Front               
    '===============================================================================================================
    Friend Sub DressJumperFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            ' The waist lengths read here feed only the dart calculation. GetEmpireFinLength
            ' replaces them before the neckline is drawn.
            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - (udtSetting.Armdrop + 2)

            ' The initial side waist is the front hip less 0.75. For example, FHip = 10 gives x =
            ' −9.25. CalcEmpireFrontDarts receives this point and may change it.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)
            Call DrawNecklineFront(0.0#, FrontFinLength, 0.0#, Layer.UFront, colUFront)

            Call DrawBustPt(0.0#)
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, 0, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)
            ' A fitted waist makes the side seam vertical by lining the side waist up under the
            ' underarm. The shared gdpFSideWaist is updated as well, so later code sees the same
            ' point.
            If udtStyle.WaistFit = WaistFitType.Fitted Then
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X
            End If
            ' The side seam is drawn from the underarm to the side waist, and its length is kept
            ' in gdFSideseamLength.
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Call EmpireFrontWaistline()

            'Used to draw Waist across lower edge of Peplums
            If udtStyle.BeltedFront = True Or udtStyle.ULength = 2 Then gdFWaistLength = FWaist
            If udtSetting.SeamAll > 0 Then Call AddSeams(Layer.UFront, colUFront, True)
            ' The belt is drafted after seams are added, and only for ULength 2.
            If udtStyle.ULength = 2 Then Call BeltFront()

            ' The label sits 2 units right of the shoulder point, at armhole depth.
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth
            gsPieceName = "Front"

            Call DrawStyleText(dpP0, 100)

            Call DressJumperBack()

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    '===============================================================================================================
    'Empire-Waist Back
    '===============================================================================================================
    Friend Sub DressJumperBack()
        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3 * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - (udtSetting.Armdrop + 2)

        ' BSideWaist is not set in this routine before this call, so CalcEmpireBackDarts works
        ' from the value it already holds.
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        Call DrawNecklineBack(BackFinLength, Layer.UBack, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Call DrawBackShoulderLine(NeckPt, ShoulderPt)
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' This mirrors the front: a fitted waist puts the back side waist directly under BArmDepth
        ' and keeps gdpBSideWaist in step.
        If udtStyle.WaistFit = WaistFitType.Fitted Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If

        AddLineBP(BArmDepth, BSideWaist)

        Call EmpireBackWaistline()

        'Used to draw Waist across lower edge of Peplums
        If udtStyle.BeltedBack = True Or udtStyle.ULength = 2 Then gdBWaistLength = BWaist

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"

        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then Call AddSeams(Layer.UBack, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(Layer.UBack, dpP0)
        ' The separation X offset is saved globally before BeltBack runs, because dpP0 is module
        ' scratch that other routines reuse.
        gdBackXOffset = dpP0.X
        If udtStyle.ULength = 2 Then Call BeltBack()
    End Sub
End Module
