''' <summary>
''' Drafts the front and back pattern pieces for sheath, knit sheath, men's knit shirt and dress
''' styles into the active CAD drawing. Each piece routine sets its layer and colour, splits chest,
''' waist and hip into front and back shares, and places the arm-depth and side-waist points. It
''' then takes neck and shoulder points from the neckline globals and draws the markings, shoulder,
''' armhole and side seam, followed by a waistline or a skirt, then seams and a label. Points and
''' lengths are module fields shared by all the routines, so each call overwrites what the last one
''' left. The back routines read gdFSideseamLength, which SheathFront and DressFront set, so those
''' fronts have to run before their backs. Each back routine ends by passing an X offset to
''' SeparatePieces and storing it in gdBackXOffset.
''' </summary>
Module modSheathStyles
    ''' <summary>
    ''' Working values shared by every routine here; none is reset between calls, so a routine that
    ''' reads a field it does not assign gets whatever the previous draft left there.
    ''' </summary>
    Dim ArmShelf, BWDart, Cwd As Double
    Dim FUDartPoint As Point2d
    Dim SideBottomLength,
        SideTopLength As Double
    Dim NewShoulder As Point2d
    Dim CfAtNeck As Double
    Dim SideFrontFinLength, SideBackFinLength As Double
    Dim BArmDepth, BNeckPt As Point2d
    Dim FSideHip, BSideHip, BUDartPoint As Point2d
    Dim DartPt As Point2d
    Dim FArmDepth,
        ArmscyeTop,
        ArmscyeBottom,
        ShoulderLeft,
        ShoulderRight,
        NeckPt,
        ShoulderPt,
        LArmMid, UarmMid As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter, SideDartPt As Point2d
    Dim WaistDartPt As Point2d
    Dim WaistDartAngle As Double
    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim BChest As Double
    Dim BSideWaist As Point2d
    Dim dpP0,
        dpP1,
        dpP2 As Point2d
    Dim FChest As Double
    Dim Depth As Double
    Dim Chest As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim LegLength As Double
    Dim Int1, Int2 As Point2d
    Dim P0, P1 As Point2d
    Dim FrontFinLength,
        BackFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dAngle As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance, FExtension, BExtension As Double
    Dim FLDartPoint As Point2d
    Dim RNeckPt As Point2d
    Dim RShoulderPt, LNeckPt, LShoulderPt As Point2d
    Dim RFArmDepth, RFSideWaist, RBArmDepth, RBSideWaist, LBArmDepth, LBSideWaist As Point2d
    Dim RArmscyeTop, LArmscyeTop, RArmscyeBottom, LArmscyeBottom As Point2d
    Dim RUArmMid, LUArmMid, RLArmMid, LLArmMid, RFUDartPoint As Point2d

    ''' <summary>
    ''' Front of the woven sheath: a side bust dart splits the side seam into two segments, and the
    ''' summed segment length is published for the back.
    ''' </summary>
    Friend Sub SheathFront()

        Try
            gActiveCAD.SetLayer(-1, Layers.LFrontUpper)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0
            'Get length of skirt fin at front and back of hemline based on difference between measured waist length and
            'body waist length
            GetSkirtFinLength(FrontFinLength, BackFinLength)
            ' Each of these calls returns the front and back shares of one measurement through its
            ' two arguments; later steps use only the values these calls leave.
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            'print front bodice
            '1. Calculate the front bodice
            Depth = udtMeas.Cf / 3 * 2
            ' Half the front width, plus design ease, less 0.25, plus the chest width setting;
            ' e.g. FWidth 14, ease 0.5, setting 0 gives 7.25.
            Chest = udtMeas.FWidth / 2 + gdDesignEase - 0.25 + udtSetting.FChestWidth
            ' The shelf is 15% of the gap between the two chest figures, floored at 0.25; a gap of
            ' 2 gives 0.3, while a gap of 1 gives 0.15 and is raised to 0.25. It sets how far
            ' LArmMid sits beyond the arm depth.
            ArmShelf = Math.Abs((FChest - Chest) * 0.15)
            If ArmShelf < 0.25 Then ArmShelf = 0.25
            'calculate pt on waistline and sidewaist on front bodice
            CalcSheathSideBustDart(FUDartPoint, _
                             SideTop, _
                             SideBottom, _
                             FSideWaist, _
                             FArmDepth, _
                             SideDartCenter, _
                             SideDartPt)

            ' The dart angle is passed to SheathNecklines.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Arm depth is raised by twice the bust adjustment only after the dart points exist,
            ' so the dart uses the unraised depth; e.g. BustAdj 0.25 lifts it by 0.5.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            '1. Draw the front neckline
            SheathNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'add bust point
            DrawBustPt(BustAdj)
            'add waist markings
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            DrawMarkings(dpP0, FArmDepth)
            dpP0.X = 0
            dpP0.Y = 0
            DrawMarkings(dpP0, FSideWaist)
            ' ShoulderRight and ShoulderLeft are passed on to the dart routine below.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'define front armscye
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = FArmDepth.X + ArmShelf
            LArmMid.Y = FArmDepth.Y
            ' The bottom guide coincides with the top guide in this style.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            DrawFrontArmhole(NeckPt, _
                             ShoulderPt, _
                             FChest, _
                             FArmDepth, _
                             UarmMid, _
                             ArmscyeTop, _
                             ArmscyeBottom)
            'add neckline darts
            DrawFrontUpperDarts(NeckPt, _
                                FUDartPoint, _
                                SideTop, _
                                SideBottom, _
                                ShoulderLeft, _
                                ShoulderRight, _
                                ArmscyeTop, _
                                ArmscyeBottom, _
                                SideDartCenter, _
                                SideDartPt, _
                                FArmDepth)
            ' The upper side-seam segment stops at SideTop, and the lower one starts at
            ' SideBottom; the space between them is the dart opening.
            AddLineBP(FArmDepth, SideTop)
            'set sideseam for waistfit style
            If udtStyle.WaistFit = 3 Then
                If udtStyle.FDarts = 0 Then
                    FSideWaist.X = FArmDepth.X
                    FSideWaist.Y = 0
                Else
                    FSideWaist.X = SideBottom.X
                    FSideWaist.Y = 0
                End If
            End If
            AddLineBP(SideBottom, FSideWaist)

            ' The published side-seam length is the sum of the two segments and leaves out the
            ' dart gap, so the back seam is matched to the sewn front length.
            SideTopLength = LINELENGTH(FArmDepth, SideTop)

            SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

            gdFSideseamLength = SideTopLength + SideBottomLength

            'add front waist darts
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            ' A "Dress" top ends in a waistline from centre front; any other style drafts the
            ' skirt down from the side waist.
            Select Case udtStyleText.UStyle
                Case "Dress"
                    'add waistline to sideseam
                    dpP0.X = 0 : dpP0.Y = 0
                    AddLineBP(dpP0, FSideWaist)
                Case Else
                    'print front skirt
                    DrawSheathFrontSkirt(FSideWaist, FHip)
            End Select

            ' Seams are added only for a positive allowance; the first argument is 0 for front
            ' pieces and 1 for back pieces.
            If udtSetting.SeamAll > 0 Then AddSeams(0, colUFront, True)
            ' The label is placed 4 units to the right of the arm depth, at the same height.
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back of the woven sheath. Its side seam is sized from the front's published seam length, so
    ''' SheathFront must run first.
    ''' </summary>
    Friend Sub SheathBack()
        ' This local shadows the module field of the same name, so the module's BNeckPt is left
        ' untouched.
        Dim BNeckPt As Point2d
        gActiveCAD.SetLayer(-1, Layers.LBackupper)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'Circumference of waist darts
        Cwd = CWDart((udtMeas.WaistCir + udtSetting.WaistEase))
        BWDart = GetBackDartWidth(BWaist, BHip)

        'print bodice
        '1. Calculate the back bodice

        Depth = udtMeas.Cf / 3 * 2
        ' Back X values are measured from centre back at -gdBodyWidth; e.g. body width 20 and
        ' BChest 9 put the arm depth at X -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The hip share less 0.75 sets the side waist; BHip 10 with body width 20 gives X -10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' Either branch moves BArmDepth so the back seam measures gdFSideseamLength. Locate works
        ' along the line from the side waist when WaistFit is 3 and there are no front darts;
        ' otherwise CalcBackArmDepth does it.
        If udtStyle.WaistFit = 3 And udtStyle.FDarts = 0 Then
            Locate(BSideWaist, _
                                    BArmDepth, _
                                    gdFSideseamLength, _
                                    BArmDepth)
        Else
            CalcBackArmDepth(gdFSideseamLength, _
                            BSideWaist, _
                            BArmDepth)
        End If

        ' After the arm depth is fixed, WaistFit 3 drops the side waist straight below it; other
        ' fits restore the hip-based point.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = 0
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0
        End If

        ' Neck and shoulder come from the globals left by the neckline routine during the front
        ' draft.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' Markings start at centre back, at arm-depth height and then at the waist.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        DrawMarkings(dpP0, BArmDepth)

        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        DrawMarkings(dpP0, BSideWaist)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' These offsets mirror the front guides with the signs reversed, because the back piece
        ' faces the other way.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        DrawBackArmhole(BNeckPt, _
                        ShoulderPt, _
                         BArmDepth)

        ' The back side seam is a single straight line, with no dart gap.
        AddLineBP(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            'add NumBTorsoDarts waist darts
            SheathBackWaistDarts()
        End If
        ' The same choice as the front: a waistline for "Dress", a back skirt otherwise.
        Select Case udtStyleText.UStyle
            Case "Dress"
                'add waistline
                dpP0.X = -gdBodyWidth : dpP0.Y = 0
                AddLineBP(dpP0, BSideWaist)
            Case Else
                DrawSheathBackSkirt(BSideWaist, BHip)
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(1, colUBack, True)

        ' The label goes 3 units inside centre back and 2 above Depth.
        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 1)

        ' The gap used to separate the back depends on the hem. A flared sweep moves 5 per
        ' HemFlare unit (HemFlare 2 gives -10), and darts 3 or 13 add 5 beyond the hip. Any
        ' other sweep takes the hip gap.
        Select Case udtStyle.HemlineSweep
            Case 1, 3
                If udtStyle.FDarts = 3 Then
                    dpP0.X = -(FHip + 5) : dpP0.Y = 0
                ElseIf udtStyle.FDarts = 13 Then
                    dpP0.X = -(FHip + 5) : dpP0.Y = 0
                Else
                    dpP0.X = -FHip : dpP0.Y = 0
                End If
            Case 2
                ' The flare gap depends only on HemFlare, not on the hip.
                dpP0.X = -(udtSetting.HemFlare * 5) : dpP0.Y = 0
            Case Else
                dpP0.X = -FHip : dpP0.Y = 0
        End Select
        ' Piece 1 is the back; the same X is kept below for the facing step.
        SeparatePieces(1, dpP0)
        'store offset for future reference in subroutine DoFacing
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Knit front with no bust dart: the arm depth comes straight from the back length and the side
    ''' seam from GetFrontSideWaist.
    ''' </summary>
    Friend Sub KnitSheathFront()
        Try
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, Layers.LFrontUpper)
            gActiveCAD.SetColor(-1, colUFront)
            'Get length of skirt fin at front and back of hemline based on difference between measured waist length and
            'body waist length
            GetSkirtFinLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            'print front bodice
            '1. Calculate the front bodice
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' Half the back length, lowered by the arm drop and raised by twice the bust
            ' adjustment; e.g. Cb 16, Armdrop 1 and BustAdj 0.25 give Y 7.5.
            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = (Depth - udtSetting.Armdrop) + (BustAdj * 2)

            SheathNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'add waist markings
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            DrawMarkings(dpP0, FArmDepth)
            dpP0.X = 0
            dpP0.Y = 0
            DrawMarkings(dpP0, FSideWaist)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, _
                             ShoulderPt, _
                             FChest, _
                             FArmDepth, _
                             UarmMid, _
                             ArmscyeTop, _
                             ArmscyeBottom)
            ' The side seam runs from the arm depth down to the side waist.
            DrawFrontSideWaist(FSideWaist, FArmDepth, 0)

            'print front skirt
            DrawSheathFrontSkirt(FSideWaist, FHip)
            If udtSetting.SeamAll > 0 Then AddSeams(0, colUFront, True)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Knit back; its arm depth is slid along the side seam to the length left in gdFSideseamLength
    ''' by the front draft.
    ''' </summary>
    Friend Sub KnitSheathBack()
        Dim BNeckPt As Point2d
        gActiveCAD.SetLayer(-1, Layers.LBackupper)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'print bodice
        'Calculate the back bodice
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        ' Unlike the knit front, no arm drop is taken off here; Locate below sets the final arm
        ' depth.
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Locate(BSideWaist, _
                                    BArmDepth, _
                                    gdFSideseamLength, _
                                    BArmDepth)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        DrawMarkings(dpP0, BArmDepth)

        ' The waist marking starts at centre back moved in by gdCbIndent, at the side waist's
        ' height rather than Y = 0.
        dpP0.X = -(gdBodyWidth - gdCbIndent)
        dpP0.Y = BSideWaist.Y
        DrawMarkings(dpP0, BSideWaist)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        DrawBackArmhole(BNeckPt, _
                        ShoulderPt, _
                         BArmDepth)
        DrawBackSideWaist(BSideWaist, BArmDepth, 0)
        'print back skirt

        DrawSheathBackSkirt(BSideWaist, BHip)
        If udtSetting.SeamAll > 0 Then AddSeams(1, colUBack, True)

        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 1)

        ' Knit backs use a fixed gap of 7 instead of a hip-based one.
        dpP0.X = -7 : dpP0.Y = 0
        SeparatePieces(1, dpP0)
        'store offset for future reference in subroutine DoFacing
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Men's knit front: the same steps as the knit sheath, but with the men's chest split and no
    ''' bust adjustment.
    ''' </summary>
    Friend Sub MensKnitShirtFront()
        Try
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, Layers.LFrontUpper)
            gActiveCAD.SetColor(-1, colUFront)
            'Get length of skirt fin at front and back of hemline based on difference between measured waist length and
            'body waist length
            GetSkirtFinLength(FrontFinLength, BackFinLength)
            GetMenChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            'print front bodice
            '1. Calculate the front bodice
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            ' With BustAdj 0 the arm depth is Depth less the arm drop; e.g. Cb 18 and Armdrop 1
            ' give Y 8.
            BustAdj = 0
            FArmDepth.Y = (Depth - udtSetting.Armdrop) + (BustAdj * 2)

            ' A zero dart angle and a zero bust adjustment are passed because this style has
            ' neither.
            SheathNecklines(0, FrontFinLength, BackFinLength, 0, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'add waist markings
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            DrawMarkings(dpP0, FArmDepth)
            dpP0.X = 0
            dpP0.Y = 0
            DrawMarkings(dpP0, FSideWaist)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, _
                             ShoulderPt, _
                             FChest, _
                             FArmDepth, _
                             UarmMid, _
                             ArmscyeTop, _
                             ArmscyeBottom)
            DrawFrontSideWaist(FSideWaist, FArmDepth, 0)
            'print front skirt
            DrawSheathFrontSkirt(FSideWaist, FHip)
            If udtSetting.SeamAll > 0 Then AddSeams(0, colUFront, True)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Men's knit back; unlike the knit sheath back, its waist marking starts exactly at centre
    ''' back with no indent.
    ''' </summary>
    Friend Sub MensKnitShirtBack()
        Dim BNeckPt As Point2d
        gActiveCAD.SetLayer(-1, Layers.LBackupper)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength)
        GetMenChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'print bodice
        'Calculate the back bodice
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The arm depth is moved along the seam from the side waist so both side seams measure
        ' gdFSideseamLength.
        Locate(BSideWaist, _
                                    BArmDepth, _
                                    gdFSideseamLength, _
                                    BArmDepth)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        DrawMarkings(dpP0, BArmDepth)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        DrawMarkings(dpP0, BSideWaist)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        DrawBackArmhole(BNeckPt, _
                        ShoulderPt, _
                         BArmDepth)

        DrawBackSideWaist(BSideWaist, BArmDepth, 0)

        DrawSheathBackSkirt(BSideWaist, BHip)
        If udtSetting.SeamAll > 0 Then AddSeams(1, colUBack, True)

        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 1)

        ' The same fixed gap of 7 as the knit sheath back.
        dpP0.X = -7 : dpP0.Y = 0
        SeparatePieces(1, dpP0)
        'store offset for future reference in subroutine DoFacing
        gdBackXOffset = dpP0.X
    End Sub

    Friend Sub DrawFrontUpperDarts(ByRef NeckPt As Point2d, _
                                   ByRef DartPoint As Point2d, _
                                   ByRef SideTop As Point2d, _
                                   ByRef SideBottom As Point2d, _
                                   ByRef ShoulderLeft As Point2d, _
                                   ByRef ShoulderRight As Point2d, _
                                   ByRef ArmscyeTop As Point2d, _
                                   ByRef ArmscyeBottom As Point2d, _
                                   ByRef SideDartCenter As Point2d, _
                                   ByRef DartPt As Point2d, _
                                   ByRef ArmDepth As Point2d)
        '
        '***********************************************************************************
        'Purpose: Draw front neckline y darts - toward side seam
        'Inputs:  SideDartCenter = underarm pt used for finding actual side dart pt on armscye
        '         SideTop = 1/3 way from armscye to sideseam
        '         SideBottom = 2/3 way from armscye to sideseam
        '         DartPt = pt at armscye for lower dart leg
        'Calls:   TrueSideDartEnd,
        '         DrawDartLeg
        '
        '***********************************************************************************

        TrueSideDartEnd(SideDartCenter, DartPt, SideTop, SideBottom)
        DrawDartLeg(DartPt, SideTop)
        DrawDartLeg(DartPt, SideBottom)
    End Sub

    ''' <summary>
    ''' Dress bodice front ending at the waist: no skirt fins, and the hem allowance equals the seam
    ''' allowance.
    ''' </summary>
    Friend Sub DressFront()
        'dress front

        Try
            gActiveCAD.SetLayer(-1, Layers.LFrontUpper)
            gActiveCAD.SetColor(-1, colUFront)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            'print front bodice
            '1. Calculate the front bodice
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            'For full body dress draw front from under arm to waist vs armscye - side waist
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Fins are zeroed so the neckline routine drafts without skirt fin lengths.
            FrontFinLength = 0
            BackFinLength = 0
            ' Depth is 44% of the back length; e.g. Cb 16 gives 7.04, so Cf 15 with Armdrop 1 puts
            ' the arm depth at Y 6.96.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            HemAllowance = udtSetting.SeamAll

            SheathNecklines(0, FrontFinLength, BackFinLength, 0, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' When a shoulder length is set, the shoulder is raised 0.25 and Locate then moves it
            ' along the neck-shoulder line using that length.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Locate(ShoulderPt, _
                NeckPt, -udtSetting.ShoulderLength, _
                ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' The arm drop is taken off the armhole guide as well, so the guide drops with the arm
            ' depth.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, _
                             ShoulderPt, _
                             FChest, _
                             FArmDepth, _
                             UarmMid, _
                             ArmscyeTop, _
                             ArmscyeBottom)

            ' The straight side-seam length is stored for DressBack, and the side waist X is kept
            ' in the global.
            AddLineBP(FArmDepth, FSideWaist)
            gdpFSideWaist.X = FSideWaist.X
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'add waistline
            dpP0.X = 0 : dpP0.Y = 0
            AddLineBP(dpP0, FSideWaist)
            dpP0.X = -4 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 0)
            'call addseams with a parameter of one when adding
            'seams to each individual piece
            If udtSetting.SeamAll > 0 Then AddSeams(0, colUFront, True)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dress bodice back; its shoulder is matched to the front through gdFShLth, and the piece is
    ''' separated by the front hip width.
    ''' </summary>
    Friend Sub DressBack()
        'dress back

        gActiveCAD.SetLayer(-1, Layers.LBackupper)
        gActiveCAD.SetColor(-1, colUBack)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'print back bodice
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        ' Like DressFront, no fins, and the hem allowance equals the seam allowance.
        FrontFinLength = 0
        BackFinLength = 0
        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        HemAllowance = udtSetting.SeamAll
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' This changes the global shoulder point itself, so the 0.5 drop below the back neck
        ' persists after the call.
        If udtSetting.ShoulderLength > 0 Then
            gdpBShldPt.Y = gdpBNeckPt.Y - 0.5
        End If
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' ShoulderPt is placed gdFShLth from the back neck along the neck-shoulder line, and the
        ' shoulder is drawn from there.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(BNeckPt, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ' The same arm-drop offset as the front armhole guide.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
        DrawBackArmhole(BNeckPt, _
                        ShoulderPt, _
                         BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)
        ' The side waist X is kept in the global, as the front does.
        gdpBSideWaist.X = BSideWaist.X
        'call addseams with a parameter of one when adding
        'seams to each individual piece
        dpP0.X = -gdBodyWidth : dpP0.Y = 0
        AddLineBP(dpP0, BSideWaist)
        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 1)
        If udtSetting.SeamAll > 0 Then
            AddSeams(1, colUBack, True)
        End If

        ' The gap is the front hip share, e.g. FHip 9 gives -9, and it is stored as both the
        ' sloper offset and the back offset.
        dpP0.X = -FHip : dpP0.Y = 0
        SeparatePieces(1, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub

End Module
