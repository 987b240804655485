' Computes the geometry and measurements used to draft pant, skirt, bodice and sheath slopers:
' waist lengths with the darts taken out, waist-dart intakes, back shoulder and neckline darts,
' and side bust darts for bodice and sheath fronts. Most routines read the measurement and shell
' settings in udtMeas and udtShell and write many module-level values (LegLength, WaistLen1 to
' WaistLen4, Depth, FChest, BChest, Cwd, dpP0, dpP1, P0, dAngle, DartLength and others), so call
' order matters. CalcSloperBodiceSideBustDart calls CalcSloperWaistDartAngle partway through,
' which recomputes Depth, chest, waist and Cwd values that the caller then goes on to use. Points
' are built with Locate, LinePt, FindInt and CalcAngle; ByRef point arguments are both inputs and
' outputs.
Partial Module modSloperStyles


#Region " *** Sloper Styles"
    ' this sub is used to calculate the front waist length for a body shape.
    Friend Function ShellCalcFrontWaistLength(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FDart As Double) As Double

        Dim SloperWaistLen As Double
        Dim WaistLen1Pt, WaistLen2Pt, UpDart, LowDart, TempPt, TempPt2 As Point2d
        Dim UpPt, LwPt, LwOffset As Point2d


        ' TempPt is the front waist point past the first dart (centre front minus dart position
        ' plus intake), on the centre-front waist level.
        TempPt.X = (CfWaistPt.X - (udtShell.FDartPosition + FDart))
        TempPt.Y = CfWaistPt.Y
        ' LegLength is a module-level value, set here to one third of the waist left after the
        ' first dart and used to space the extra darts in cases 2 and 3. With TempPt at (-4,0) and
        ' FSideWaist at (-9,0) it is 5/3, about 1.667.
        LegLength = LINELENGTH(TempPt, FSideWaist) / 3 ' use the side point to get the drafting lenght

        ' Any NumFWaistDarts outside 0 to 3 matches no case and the function returns 0.
        Select Case udtShell.NumFWaistDarts
            Case 0
                ' With no darts the waist is the straight distance from centre front to side
                ' waist.
                SloperWaistLen = LINELENGTH(CfWaistPt, FSideWaist)

            ' The front waist runs toward negative X. The length skips the dart intake: with
            ' CfWaistPt (0,0), FDartPosition 3, FDart 1 and FSideWaist (-9,0), the segments are 3
            ' and 5, giving 8 instead of the plain 9.
            Case 1
                WaistLen1Pt.X = CfWaistPt.X - udtShell.FDartPosition
                WaistLen1Pt.Y = CfWaistPt.Y
                WaistLen2Pt.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
                WaistLen2Pt.Y = CfWaistPt.Y

                ' WaistLen1 to WaistLen4 are module-level and keep the segments of the most recent
                ' call.
                WaistLen1 = LINELENGTH(CfWaistPt, WaistLen1Pt)
                WaistLen2 = LINELENGTH(WaistLen2Pt, FSideWaist)
                SloperWaistLen = WaistLen1 + WaistLen2

            Case 2
                WaistLen1Pt.X = CfWaistPt.X - udtShell.FDartPosition
                WaistLen1Pt.Y = CfWaistPt.Y
                WaistLen2Pt.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
                WaistLen2Pt.Y = CfWaistPt.Y

                ' The second dart's centre UpDart is placed LegLength from TempPt toward the side
                ' waist, and its two legs are put half an FDart either side of it along that line.
                Locate(TempPt, FSideWaist, LegLength, UpDart)
                Locate(UpDart, TempPt, FDart / 2, LowDart)
                Locate(UpDart, TempPt, -(FDart / 2), TempPt2)

                WaistLen1 = LINELENGTH(CfWaistPt, WaistLen1Pt)
                ' Three segments: centre front to the first dart, first dart to the second dart's
                ' near leg, and second dart's far leg to the side.
                WaistLen2 = LINELENGTH(WaistLen2Pt, LowDart)
                WaistLen3 = LINELENGTH(TempPt2, FSideWaist)
                SloperWaistLen = WaistLen1 + WaistLen2 + WaistLen3

            Case 3
                WaistLen1Pt.X = CfWaistPt.X - udtShell.FDartPosition
                WaistLen1Pt.Y = CfWaistPt.Y
                WaistLen2Pt.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
                WaistLen2Pt.Y = CfWaistPt.Y

                Locate(TempPt, FSideWaist, LegLength, UpDart)
                Locate(UpDart, TempPt, FDart / 2, LowDart)
                Locate(UpDart, TempPt, -(FDart / 2), TempPt2)
                ' The third dart is placed LegLength in from the side waist toward TempPt, with
                ' legs half an FDart either side, giving four waist segments.
                Locate(FSideWaist, TempPt, LegLength, UpPt)
                Locate(UpPt, TempPt, (FDart / 2), LwPt)
                Locate(UpPt, TempPt, -(FDart / 2), LwOffset)

                WaistLen1 = LINELENGTH(CfWaistPt, WaistLen1Pt)
                WaistLen2 = LINELENGTH(WaistLen2Pt, LowDart)
                WaistLen3 = LINELENGTH(TempPt2, LwPt)
                WaistLen4 = LINELENGTH(LwOffset, FSideWaist)
                SloperWaistLen = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4

        End Select

        Return SloperWaistLen
    End Function


    ' this sub is used to calculate the back waist length for a body shape.
    Friend Function ShellCalcBackWaistLength(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BDart As Double) As Double

        Dim SloperWaistLen As Double
        Dim WaistLen1Pt, WaistLen2Pt, UpDart, LowDart, TempPt As Point2d
        Dim UpPt, LwPt, LwOffset, TempWaist33, LwRight As Point2d
        Dim UpLeft, UpRight As Double


        ' The back mirrors the front but runs toward positive X from centre back; TempPt is the
        ' back waist point past the first dart intake.
        TempPt.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        TempPt.Y = CbWaistPt.Y
        LegLength = LINELENGTH(TempPt, BSideWaist) / 3 ' use the side point to get the drafting lenght

        ' Returns 0 when NumBWaistDarts is outside 0 to 3.
        Select Case udtShell.NumBWaistDarts
            Case 0
                SloperWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

            Case 1

                ' WaistLen2Pt is the first leg and WaistLen1Pt the far leg; the segment lengths
                ' still leave out the BDart intake.
                WaistLen2Pt.X = CbWaistPt.X + udtShell.BDartPosition
                WaistLen2Pt.Y = CbWaistPt.Y
                WaistLen1Pt.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
                WaistLen1Pt.Y = CbWaistPt.Y

                WaistLen1 = LINELENGTH(CbWaistPt, WaistLen2Pt)
                WaistLen2 = LINELENGTH(WaistLen1Pt, BSideWaist)
                SloperWaistLen = WaistLen1 + WaistLen2


            Case 2
                ' The second back dart's legs are laid half a BDart either side of UpDart, on the
                ' line from TempPt toward BSideWaist.
                Locate(TempPt, BSideWaist, LegLength, UpDart)
                Locate(UpDart, TempPt, -BDart / 2, LowDart)
                Locate(UpDart, TempPt, BDart / 2, LwOffset)

                ' TempWaist33 is the dart tip, directly below UpDart by LBDartLength. The two
                ' legs' distances to it are compared, and the difference, negated, is handed to
                ' Locate to move LowDart along its line to the tip; LowDart is both input and
                ' output.
                TempWaist33.X = UpDart.X
                TempWaist33.Y = CbWaistPt.Y - udtShell.LBDartLength
                UpLeft = LINELENGTH(LowDart, TempWaist33)
                UpRight = LINELENGTH(LwOffset, TempWaist33)
                UpLeft = UpRight - UpLeft
                Locate(LowDart, TempWaist33, -UpLeft, LowDart)

                WaistLen2Pt.X = CbWaistPt.X + udtShell.BDartPosition
                WaistLen2Pt.Y = CbWaistPt.Y
                WaistLen1Pt.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
                WaistLen1Pt.Y = CbWaistPt.Y

                WaistLen1 = LINELENGTH(CbWaistPt, WaistLen2Pt)
                WaistLen2 = LINELENGTH(WaistLen1Pt, LwOffset)
                ' The third segment starts at the moved LowDart, so the leg adjustment changes the
                ' measured waist.
                WaistLen3 = LINELENGTH(LowDart, BSideWaist)
                SloperWaistLen = WaistLen1 + WaistLen2 + WaistLen3

            Case 3
                Locate(TempPt, BSideWaist, LegLength, UpDart)
                Locate(UpDart, TempPt, -BDart / 2, LowDart)
                Locate(UpDart, TempPt, BDart / 2, LwOffset)

                TempWaist33.X = UpDart.X
                TempWaist33.Y = CbWaistPt.Y - udtShell.LBDartLength
                UpLeft = LINELENGTH(LowDart, TempWaist33)
                UpRight = LINELENGTH(LwOffset, TempWaist33)
                UpLeft = UpRight - UpLeft
                Locate(LowDart, TempWaist33, -UpLeft, LowDart)

                ' The third back dart is set LegLength in from BSideWaist toward TempPt, with legs
                ' half a BDart either side along the line toward BSideWaist.
                Locate(BSideWaist, TempPt, LegLength, UpPt)
                Locate(UpPt, BSideWaist, -BDart / 2, LwPt)
                Locate(UpPt, BSideWaist, BDart / 2, LwRight)

                WaistLen2Pt.X = CbWaistPt.X + udtShell.BDartPosition
                WaistLen2Pt.Y = CbWaistPt.Y
                WaistLen1Pt.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
                WaistLen1Pt.Y = CbWaistPt.Y

                WaistLen1 = LINELENGTH(CbWaistPt, WaistLen2Pt)
                WaistLen2 = LINELENGTH(WaistLen1Pt, LwOffset)
                WaistLen3 = LINELENGTH(LowDart, LwPt)
                WaistLen4 = LINELENGTH(LwRight, BSideWaist)
                SloperWaistLen = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4
        End Select

        Return SloperWaistLen
    End Function

    ' this sub is used to calculate the dart intake for a sloper
    Friend Sub CalcSloperPantDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        Dim BreakTotal As Double
        Dim BackPercent As Double
        Dim FrontPercent As Double
        Dim SidePercent As Double
        Select Case giGarmentType
            Case 5 ' full pant
                ' Garment type 5 takes the waist circumference; every other type takes
                ' udtShell.LowWaist. BreakTotal is half the hip-to-waist difference with ease: hip
                ' 40+2 and waist 30+1 give 21 - 15.5 = 5.5.
                BreakTotal = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtMeas.WaistCir + udtShell.WaistEase) / 2)
            Case Else
                BreakTotal = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtShell.LowWaist + udtShell.WaistEase) / 2)
        End Select


        ' The sign of SsMove picks how BreakTotal is shared; in every branch the three shares add
        ' to 1 and the side share stays 0.4.
        If udtShell.SsMove = 0 Then
            BackPercent = 0.3
            FrontPercent = 0.3
            SidePercent = 0.4
        ElseIf udtShell.SsMove < 0 Then
            BackPercent = 0.4
            FrontPercent = 0.2
            SidePercent = 0.4
        ElseIf udtShell.SsMove > 0 Then
            BackPercent = 0.2
            FrontPercent = 0.4
            SidePercent = 0.4
        End If

        ' Dividing by the dart count plus one still gives a value with zero darts. With BreakTotal
        ' 5.5, SsMove 0 and one front dart, FDart = round(1.65 / 2, 3) = 0.825.
        FDart = Math.Round((BreakTotal * BackPercent) / (udtShell.NumFWaistDarts + 1), 3)
        BDart = Math.Round((BreakTotal * FrontPercent) / (udtShell.NumBWaistDarts + 1), 3)
        ' The side share is halved, one half per side seam: 5.5 × 0.4 / 2 = 1.1.
        SDart = Math.Round((BreakTotal * SidePercent) / 2, 3)

    End Sub

    Friend Sub SloperBackShoulderDarts()

        ' Compares the back shoulder length with SloperFShLth; gdBShldDiff never ends below 0.25,
        ' which becomes the dart intake.
        MidShlth = LocateMid1(SloperBNeckPt, SloperBShoulderPt)
        BShLth = LINELENGTH(SloperBNeckPt, SloperBShoulderPt)
        gdBShldDiff = BShLth - SloperFShLth
        If gdBShldDiff >= 0.25 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 0.25
            gbBackShoulderDart = True
        End If


        If gbBackShoulderDart Then
            ' The dart tip is placed 3 units from the shoulder midpoint toward (-gdBodyWidth, 0),
            ' and the legs are half the intake either side of the midpoint along the shoulder.
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Call Locate(MidShlth, dpP0, 3, SloperBShoulderDtPt)
            Call Locate(MidShlth, SloperBNeckPt, gdBShldDiff / 2, SloperLeftDt)
            LegLength = LINELENGTH(SloperLeftDt, SloperBShoulderDtPt)
            ' The right leg is first set on the shoulder, then moved along the line from the tip
            ' so it matches the left leg's length from the tip.
            Locate(MidShlth, SloperBShoulderPt, gdBShldDiff / 2, SloperRightDt)
            Locate(SloperBShoulderDtPt, SloperRightDt, LegLength, SloperRightDt)
            ' dAngle is the angle between the legs at the tip. NewBShldArm is laid from the tip at
            ' the shoulder-point distance using that angle.
            dAngle = CalcAngle(SloperBShoulderDtPt, SloperRightDt, SloperLeftDt)
            LegLength = LINELENGTH(SloperBShoulderDtPt, SloperBShoulderPt)
            LinePt(SloperBShoulderDtPt, SloperBShoulderPt, LegLength, dAngle, NewBShldArm)
            ' The left leg is replaced by the crossing of the neck-to-NewBShldArm line with the
            ' tip-to-left-leg line, and the right leg is then reset to the same distance from the
            ' tip.
            FindInt(SloperBNeckPt, NewBShldArm, SloperLeftDt, SloperBShoulderDtPt, SloperLeftDt)
            LegLength = LINELENGTH(SloperBShoulderDtPt, SloperLeftDt)
            Locate(SloperBShoulderDtPt, SloperRightDt, LegLength, SloperRightDt)

        End If
    End Sub

    ' this sub calculates the side bust dart for a bodice sloper
    Friend Sub CalcSloperBodiceSideBustDart(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, _
    ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, _
    ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d, ByRef WaistDartCenter As Point2d, _
   ByRef WaistDartPt As Point2d)


        ' BustAdj comes from the cup adjustment and raises the bust point, the side dart and the
        ' armhole depth further down.
        Call SloperBustCupAdjustment(BustAdj)

        FSw = SloperFWidth / 2
        Chest = FSw - 0.25 + udtShell.FChestWidth
        ' Depth is two thirds of SloperCf; SloperCf 15 gives 10.
        Depth = SloperCf / 3 * 2

        ' Underbust plus 4 with ease, quartered, sets the back chest; any extra front chest is
        ' added again to the front. Underbust 30, chest 36 and ease 2 give BChest 9, ChestDiff 0.5
        ' and FChest 10. A negative difference is held at 0.
        BChest = ((udtMeas.UnderBust + 4) + udtShell.ChestEase) / 4
        ChestDiff = (((udtMeas.ChestCir + udtShell.ChestEase) / 4) - BChest)
        If ChestDiff < 0 Then ChestDiff = 0
        FChest = (((udtMeas.ChestCir + udtShell.ChestEase) / 4) + ChestDiff)


        Dim WaistDartAngle As Double
        Dim BustPt As Point2d
        Dim BackWaist As Double ' back waistline measurement

        ' BackWaist and BWaist both start as a quarter of waist plus ease, 8 for 32, before the
        ' side-waist shift.
        BackWaist = ((udtMeas.WaistCir + udtShell.WaistEase)) / 4
        BWaist = ((udtMeas.WaistCir + udtShell.WaistEase)) / 4

        ' With SideArmPoint 0.5, FChest 10 and BChest 9 become 10.5 and 8.5; with -0.5 they become
        ' 9.5 and 9.5.
        If udtShell.SideArmPoint = 0 Then
            ' do nothing, assumes an equal bust point calculation
        ElseIf udtShell.SideArmPoint > 0 Then
            ' reduce the front half of the bodice to give a large action at the side seam
            FChest = FChest + udtShell.SideArmPoint
            BChest = BChest - udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            ' increase the front half of the bodice to give a small action at the side seam
            FChest = FChest + udtShell.SideArmPoint
            BChest = BChest + Math.Abs(udtShell.SideArmPoint)
        End If

        ' Half of SideWaistPoint moves between the two waist values: with 1, BackWaist 8.5 and
        ' BWaist 7.5; with -1, 7.5 and 8.5.
        If udtShell.SideWaistPoint = 0 Then
            ' do nothing, assumes an equal bust point calculation
        ElseIf udtShell.SideWaistPoint > 0 Then
            ' reduce the front half of the bodice to give a large action at the side seam
            BackWaist = BackWaist + (udtShell.SideWaistPoint / 2)
            BWaist = BWaist - (udtShell.SideWaistPoint / 2)
        ElseIf udtShell.SideWaistPoint < 0 Then
            ' increase the front half of the bodice to give a small action at the side seam
            BackWaist = BackWaist + (udtShell.SideWaistPoint / 2)
            BWaist = BWaist + Math.Abs(udtShell.SideWaistPoint / 2)
        End If

        ' This Cwd is replaced by the call to CalcSloperWaistDartAngle below, which also clamps
        ' it.
        Cwd = CWDart((udtMeas.WaistCir + udtShell.WaistEase))
        BustPt.X = -(udtShell.BustApex / 1)
        ' The bust point sits 2.75 above SloperCf, less ShldBust, plus BustAdj; SloperCf 15,
        ' ShldBust 10 and BustAdj 0 give Y 7.75.
        BustPt.Y = SloperCf + 2.75 - udtShell.ShldBust + BustAdj
        DrawSloperBustPt(BustAdj)

        BWDart = GetBackDartWidth(BWaist, BHip)
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        ' FSideWaist.X uses the side-adjusted BWaist, since it is computed before
        ' CalcSloperWaistDartAngle resets BWaist. Y is Depth + 1 - Cb/2; Depth 10 and Cb 16 give
        ' 3.
        FSideWaist.X = -(gdSloperBodyWidth - BWaist - BWDart)
        FSideWaist.Y = (Depth + 1) - udtMeas.Cb / 2

        ' Fills both waist-dart legs and the full dart angle, and overwrites the module-level
        ' Depth, BChest, FChest, BWaist, FWaist, Cwd and BWDart. The angle is halved so that half
        ' the waist dart is moved to the side.
        CalcSloperWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)
        WaistDartAngle = WaistDartAngle / 2

        ' Keeps the left leg at least 0.125 to the left of the right leg.
        If WaistLeftDart.X > WaistRightDart.X Then
            WaistLeftDart.X = WaistRightDart.X - 0.125
        End If

        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y

        ' dpP1 lies 0.25 to the right of the side waist; the side waist is refitted from it so the
        ' waist from the left dart leg measures BackWaist - Cwd.
        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, BackWaist - Cwd, FSideWaist)

        dpP1.X = BustPt.X - 1
        dpP1.Y = BustPt.Y

        ' dpP1 is now level with the bust point, so SideTop is where the bust level meets the line
        ' from arm depth to side waist.
        FindInt(FArmDepth, FSideWaist, BustPt, dpP1, SideTop)

        DartLength = LINELENGTH(BustPt, SideTop)
        ' SideBottom, the left waist leg and the side waist are each turned about the bust point
        ' by half the waist-dart angle at their own distance, opening the side dart.
        LinePt(BustPt, SideTop, DartLength, WaistDartAngle, SideBottom)
        LegLength = LINELENGTH(WaistLeftDart, BustPt)
        LinePt(BustPt, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, BustPt)
        LinePt(BustPt, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        ' Raising SideTop by twice BustAdj and setting both legs to DartLength + BustAdj/2 keeps
        ' the legs equal after the cup adjustment.
        SideTop.Y = SideTop.Y + BustAdj * 2

        Locate(BustPt, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(BustPt, SideBottom, DartLength + (BustAdj / 2), SideBottom)
        ' The raised arm-depth point is turned by the side-dart angle to P0, and SideBottom is
        ' moved to where its leg crosses the line from P0 to the side waist.
        dAngle = CalcAngle(BustPt, SideTop, SideBottom)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, BustPt)
        LinePt(BustPt, dpP0, LegLength, dAngle, P0)
        FindInt(BustPt, SideBottom, P0, FSideWaist, SideBottom)

        ' A non-zero DartOverride turns SideTop back by the angle that INCHtoRAD gives for twice
        ' the override, measured from the bust point and ArmscyeTop.
        If udtShell.DartOverride <> 0 Then

            dDartOverrideAngle = INCHtoRAD(BustPt, ArmscyeTop, udtShell.DartOverride * 2)
            LegLength = LINELENGTH(BustPt, SideTop)
            LinePt(BustPt, SideTop, LegLength, -dDartOverrideAngle, SideTop)

        End If


        ' SideTop is set to SideBottom's distance from the bust point so both legs end up the same
        ' length.
        LegLength = LINELENGTH(BustPt, SideBottom)
        Locate(BustPt, SideTop, LegLength, SideTop)

        ' Keeps SideTop at least 0.125 above SideBottom.
        If SideTop.Y < SideBottom.Y Then
            SideTop.Y = SideBottom.Y + 0.125
        End If

        ' now need to set final armscye depth point which is shell armscye dpeth + front bust point height position
        ' which is the top of the dart (bust dart) point called sidetop
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        ' The final arm depth is ArmDrop along the line from the raised arm depth toward SideTop.
        Locate(dpP0, SideTop, udtShell.ArmDrop, FArmDepth)


        If udtShell.DartOverride <> 0 Then

            ' Under a dart override the arm depth is turned by the same angle as SideTop so the
            ' two stay aligned.
            LegLength = LINELENGTH(BustPt, FArmDepth)
            LinePt(BustPt, FArmDepth, LegLength, -dDartOverrideAngle, FArmDepth)

        End If


        ' need to reset the bust point back to the correct point.
        BustPt.X = BustPt.X
        BustPt.Y = BustPt.Y

    End Sub ' CalcSloperBodiceSideBustDart()

    ' this sub calculates the side bust dart for a sheath sloper
    Friend Sub CalcSloperSheathSideBustDart(ByRef DartPoint As Point2d, ByRef SideTop As Point2d, ByRef SideBottom As Point2d, _
 ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)

        ' Follows the bodice routine's steps, but then moves the side waist down to the hip line
        ' so the side seam runs to the hip.
        Call SloperBustCupAdjustment(BustAdj)

        BChest = ((udtMeas.UnderBust + 4) + udtShell.ChestEase) / 4
        ChestDiff = (((udtMeas.ChestCir + udtShell.ChestEase) / 4) - BChest)
        If ChestDiff < 0 Then ChestDiff = 0

        FChest = (((udtMeas.ChestCir + udtShell.ChestEase) / 4) + ChestDiff)
        FChest = FChest + udtShell.SideArmPoint
        FHip = FHip + udtShell.SideHipPoint

        Dim BackWaist, WaistDartAngle As Double

        BackWaist = ((udtMeas.WaistCir + udtShell.WaistEase)) / 4
        BWaist = ((udtMeas.WaistCir + udtShell.WaistEase)) / 4

        ' A quarter of hip plus ease sets FHip and BHip, with SideHipPoint added to the front
        ' only; hip 40 and ease 2 give 10.5 for each.
        FHip = ((udtMeas.HipCir + udtShell.HipEase)) / 4 + udtShell.SideHipPoint
        BHip = ((udtMeas.HipCir + udtShell.HipEase)) / 4

        FSw = SloperFWidth / 2
        Chest = FSw - 0.25 + udtShell.FChestWidth ' FIX sloper 6.5 2022 - add - 0.25

        Depth = SloperCf / 3 * 2
        Dim DartOverrideAngle As Double
        Dim ApexPt As Point2d
        Dim UnderArmDepth As Double
        ' UnderArmDepth is Depth + 1 - Cb/2, and the side waist sits 0.375 below it.
        UnderArmDepth = (Depth + 1) - udtMeas.Cb / 2

        'need to locate the bust apex
        DartPoint.X = -udtShell.BustApex
        ' DartPoint is the bust apex, set the same way as BustPt in the bodice routine.
        DartPoint.Y = SloperCf + 2.75 - udtShell.ShldBust + BustAdj


        Cwd = CWDart((udtMeas.WaistCir + udtShell.WaistEase))

        BWDart = GetBackDartWidth(BWaist, BHip)
        FSideWaist.X = gdBodyWidth - BWaist - BWDart
        FSideWaist.Y = UnderArmDepth - 0.375

        ApexPt.X = -Chest
        ' ApexPt is Chest to the left, halfway between Depth and SloperCf, adjusted by
        ' FChestLevel, ArmDrop and twice BustAdj. SloperCf 15 and Depth 10 give 12.5 before those
        ' adjustments. It serves only as the reference for the override angle.
        ApexPt.Y = (SloperCf - Depth) / 2 + Depth + udtShell.FChestLevel - udtShell.ArmDrop + BustAdj * 2

        ' front armscye depth point
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        ' The side-waist X is computed as a positive width above and flipped here onto the front's
        ' negative side.
        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y
        ' calculate the waist dart angle.
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)
        ' Half the waist-dart angle is moved to the side, as in the bodice routine.
        WaistDartAngle = WaistDartAngle / 2

        ' locate the angle of the dart then locate the waist dart points
        dpP1.X = FSideWaist.X + 0.25
        ' dpP1 is first the helper for refitting the side waist at BackWaist - Cwd from the left
        ' leg, then is made level with the apex to find SideTop.
        dpP1.Y = FSideWaist.Y

        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, BackWaist - Cwd, FSideWaist)

        dpP1.X = DartPoint.X - 1
        dpP1.Y = DartPoint.Y

        'need to determine a bust point for the beginning of the dart.
        'draw line from armscye to WaistRightDart
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)

        ' get dart point length for te rotatino to the sideseam
        DartLength = LINELENGTH(DartPoint, SideTop)
        ' SideBottom, the left waist leg and the side waist are turned about DartPoint by half the
        ' waist-dart angle.
        LinePt(DartPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        LegLength = LINELENGTH(WaistLeftDart, DartPoint)
        LinePt(DartPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        ' adjust the point with the total bustadjust and make sure the lngth of the dart point is the same.
        SideTop.Y = SideTop.Y + BustAdj * 2

        ' Both legs are set to DartLength + BustAdj/2 after SideTop is raised by twice BustAdj.
        Locate(DartPoint, SideTop, DartLength + (BustAdj / 2), SideTop)
        Locate(DartPoint, SideBottom, DartLength + (BustAdj / 2), SideBottom)

        ' adjust the points below the x-grain.
        SideBottom.Y = SideBottom.Y - FSideWaist.Y
        ' SideBottom is lowered by the side-waist height, and the side waist is moved to the hip
        ' line at Y 0, 0.75 in from FHip; FHip 10.5 gives X -9.75.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = 0
        'need to locate the intersect point of SideBottom and FSideWaist
        'set dpP0 with the originak SideTop.x and the NEW SideTop.y
        'calculate the adjustment angle for SideBottom intersect with FSideWaist
        'need to locate this point from TOP and SideBottom line rotated the adjustment angle
        ' rotate sideTop
        dAngle = CalcAngle(DartPoint, SideTop, SideBottom)
        ' The raised arm depth is turned by the dart angle, and SideBottom is moved to where its
        ' leg meets the line from that point to the hip side.
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, DartPoint)
        LinePt(DartPoint, dpP0, LegLength, dAngle, P0)
        FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)


        If udtShell.DartOverride <> 0 Then

            ' The override angle is taken about ApexPt, not ArmscyeTop as in the bodice, and
            ' SideTop is turned back by it.
            DartOverrideAngle = INCHtoRAD(DartPoint, ApexPt, udtShell.DartOverride * 2)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -DartOverrideAngle, SideTop)

        End If

        'relocate sideTop to the point intersect with the P0
        LegLength = LINELENGTH(DartPoint, SideBottom)
        ' SideTop is matched to SideBottom's leg length so the legs are equal.
        Locate(DartPoint, SideTop, LegLength, SideTop)


        ' SideTopLength and SideBottomLength are module-level side-seam lengths above and below
        ' the dart.
        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

        ' the bust dart point actually causes a short side at the waist line
        ' if the side below the dart is less than 2 1/2 inches .. move the sidedartpoint so the side waist longer
        ' resolves the amount of waste in amount of fabric at the bottom of the sheath dress
        If SideBottomLength < 2.5 Then
            ' Both legs turn by a quarter of their angle in the same negative direction, keeping
            ' their lengths, so the dart's opening is kept while it moves along the seam.
            Dim DartAngle As Double
            DartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -(DartAngle / 4), SideTop)
            LegLength = LINELENGTH(DartPoint, SideBottom)
            LinePt(DartPoint, SideBottom, LegLength, -(DartAngle / 4), SideBottom)
        End If

        ' SideDartCenter starts at the midpoint of the two leg ends.
        SideDartCenter = LocateMid1(SideTop, SideBottom)

        Dim P1 As Point2d

        ' this needs to locate the side dart center location from the
        ' sideseam sideseamdart point.
        dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)
        ' A line from SideBottom at π minus the angle between the lower leg and the lower seam is
        ' built to P1, and SideDartCenter is moved to where the dart's centre line from DartPoint
        ' crosses it.
        LegLength = LINELENGTH(DartPoint, SideBottom)
        LinePt(SideBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, P1)
        FindInt(DartPoint, SideDartCenter, SideBottom, P1, SideDartCenter)

        ' SideDartPt lies UFDartLength from DartPoint along the centre line.
        Locate(DartPoint, SideDartCenter, udtShell.UFDartLength, SideDartPt)

        ' Unlike the bodice routine, the arm depth moves ArmDrop from its own unraised position
        ' toward SideTop.
        Locate(FArmDepth, SideTop, udtShell.ArmDrop, FArmDepth)


        If udtShell.DartOverride <> 0 Then

            ' With an override, the arm depth is turned by the same angle as SideTop.
            LegLength = LINELENGTH(DartPoint, FArmDepth)
            LinePt(DartPoint, FArmDepth, LegLength, -DartOverrideAngle, FArmDepth)

        End If


    End Sub ' CalcSloperSheathSideBustDart()

    ' this function calculates a front waist dart angle
    Friend Sub CalcSloperWaistDartAngle(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistDartAngle As Double)

        Dim BustDiff, WaistDiff As Double

        Dim SbCwdMarker As Point2d


        ' BustDiff and WaistDiff are full chest and waist with ease, not differences. The waist is
        ' held at most 6 below the chest: chest 38 and waist 34 make WaistDiff 32.
        BustDiff = udtMeas.ChestCir + udtShell.ChestEase
        WaistDiff = udtMeas.WaistCir + udtShell.WaistEase

        If WaistDiff > (BustDiff - 6) Then
            WaistDiff = (BustDiff - 6)
        End If


        ' Ff and Depth are written to module state for later drafting steps.
        Ff = SloperCf + 2.75
        ' Formula for Depth
        Depth = SloperCf / 3 * 2

        ' sloper Chest
        Dim SloperChest As Double
        ' SloperChest is half the chest without ease and sets the side-waist position below.
        SloperChest = udtMeas.ChestCir / 2

        ' Here BChest leaves ChestEase out of the underbust figure, unlike the side-bust routines,
        ' so those callers' chest values change after this call.
        BChest = ((udtMeas.UnderBust + 4)) / 4
        ChestDiff = ((BustDiff / 4) - BChest)
        FChest = ((BustDiff / 4) + ChestDiff)

        ' Each quarter waist is 8 for WaistDiff 32.
        BWaist = (WaistDiff / 4)
        FWaist = (WaistDiff / 4)

        Cwd = CWDart(WaistDiff)

        ' need to check the Cwd so that if went past the bustApex .. need to change it.
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' SbCwdMarker is the bust apex without the cup adjustment.
        SbCwdMarker.X = -(udtShell.BustApex / 1)
        SbCwdMarker.Y = SloperCf + 2.75 - udtShell.ShldBust

        ' The centre waist dart offset is kept 0.125 short of the apex: Cwd 4 with BustApex 3.5
        ' becomes 3.375.
        If Cwd >= (udtShell.BustApex / 1) Then
            Cwd = (udtShell.BustApex / 1) - 0.125
        End If

        ' front sideseam at waist location
        FSideWaist.X = -(SloperChest - BWaist - BWDart)
        ' FSideWaist here is the module-level point, not a caller's argument.
        FSideWaist.Y = (Depth + 1) - udtMeas.Cb / 2

        ' right side of dart point
        WaistRightDart.X = -Cwd
        ' The right leg sits Cwd in from centre front on the waist line, and DartLength is its
        ' distance from the apex.
        WaistRightDart.Y = 0
        DartLength = LINELENGTH(SbCwdMarker, WaistRightDart)
        ' P0 is FWaist - Cwd from the side waist toward the right leg; with FWaist 8 and Cwd 3
        ' that is 5. The left leg is then set at DartLength from the apex toward P0, so both legs
        ' match.
        Locate(FSideWaist, WaistRightDart, FWaist - Cwd, P0)
        Locate(SbCwdMarker, P0, DartLength, WaistLeftDart)


        ' The angle at the apex between the two legs is the full waist-dart angle returned to the
        ' caller.
        WaistDartAngle = CalcAngle(SbCwdMarker, WaistLeftDart, WaistRightDart)

    End Sub ' CalcSloperWaistDartAngle()

    ' this sub is used to calculate the dart intake for a sloper
    Friend Sub CalcSloperSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        ' Shares BreakTotal like CalcSloperPantDartUptake, except that each share is divided by
        ' the dart count itself, not by the count plus one.
        Dim BreakTotal As Double
        Dim BackPercent As Double
        Dim FrontPercent As Double
        Dim SidePercent As Double
        Select Case giGarmentType
            Case 5 ' full pant
                BreakTotal = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtMeas.WaistCir + udtShell.WaistEase) / 2)
            Case Else
                BreakTotal = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtShell.LowWaist + udtShell.WaistEase) / 2)
        End Select


        If udtShell.SsMove = 0 Then
            BackPercent = 0.3
            FrontPercent = 0.3
            SidePercent = 0.4
        ElseIf udtShell.SsMove < 0 Then
            BackPercent = 0.4
            FrontPercent = 0.2
            SidePercent = 0.4
        ElseIf udtShell.SsMove > 0 Then
            BackPercent = 0.2
            FrontPercent = 0.4
            SidePercent = 0.4
        End If

        ' With BreakTotal 5.5, SsMove 0 and two front darts, FDart = round(1.65 / 2, 3) = 0.825.
        FDart = Math.Round((BreakTotal * BackPercent) / udtShell.NumFWaistDarts, 3)
        BDart = Math.Round((BreakTotal * FrontPercent) / udtShell.NumBWaistDarts, 3)
        SDart = Math.Round((BreakTotal * SidePercent) / 2, 3)

    End Sub


    Friend Sub CalcSloperDressSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        ' Uses the natural waist for every garment type, with no SsMove shift.
        Dim BreakTotal As Double

        BreakTotal = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtMeas.WaistCir + udtShell.WaistEase) / 2)

        Dim dWFront, dWBack, dHFront, dHBack As Double
        ' GetWaist and GetHip fill front and back waist and hip values through ByRef arguments.
        GetWaist(dWFront, dWBack)
        GetHip(dHFront, dHBack)

        FDart = (((dHFront - dWFront) * 2) * 0.33) / udtShell.NumFWaistDarts
        BDart = (((dHBack - dWBack) * 2) * 0.33) / udtShell.NumBWaistDarts
        SDart = (BreakTotal * 0.34) / 2

        ' These assignments give the values returned: 33% of BreakTotal for the front darts, 33%
        ' for the back darts, each split over its dart count, and 34% for the sides, halved.
        ' BreakTotal 5.5 with one front dart gives FDart 1.815 and SDart 0.935.
        FDart = (BreakTotal * 0.33) / udtShell.NumFWaistDarts
        BDart = (BreakTotal * 0.33) / udtShell.NumBWaistDarts
        SDart = (BreakTotal * 0.34) / 2

    End Sub

    ' calculate the neckline dart or darts for the back neckline
    Friend Sub SloperBackNecklineDarts(ByRef DartPoint As Point2d, _
                                    ByRef Cb As Double, _
                                    ByRef BShoulderNeck As Point2d)

        ' Cb is ByRef, so the caller's centre-back value is lowered by the neck depth.
        Cb = Cb - udtShell.BNeckDepth
        MidShlth = LocateMid1(SloperBNeckPt, SloperBShoulderPt)
        BShLth = LINELENGTH(SloperBNeckPt, SloperBShoulderPt)
        ' This compares with gdFShLth rather than SloperFShLth; the difference is again held at no
        ' less than 0.25.
        gdBShldDiff = BShLth - gdFShLth
        If gdBShldDiff > 0.25 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 0.25
            gbBackShoulderDart = True
        End If


        If gbBackShoulderDart = False Then ' no dart
            BShoulderNeck.X = SloperBNeckPt.X
            BShoulderNeck.Y = SloperBNeckPt.Y
        Else ' dart needs to be calculated
            ' The shoulder dart is built first, with its tip BShoulderDartLength from the shoulder
            ' midpoint toward (-gdBodyWidth, Cb-independent 0), only to obtain the dart angle
            ' dAngle and the moved neck point.
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Call Locate(MidShlth, dpP0, udtShell.BShoulderDartLength, gdpBShoulderDtPt)
            Call Locate(MidShlth, SloperBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, SloperBShoulderPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, SloperBNeckPt)
            ' BShoulderNeck is the neck point turned by -dAngle about the dart tip at its own
            ' distance.
            LinePt(gdpBShoulderDtPt, SloperBNeckPt, LegLength, -dAngle, BShoulderNeck)


            ' neckline darts
            dpP0.X = -(gdBodyWidth - 0.5)
            ' dpP0 and dpP1 are 0.5 and 0.75 in from centre back at the lowered neck depth;
            ' LocateMidArc uses them and the neck point to place the first neckline-dart leg.
            dpP0.Y = Cb
            dpP1.X = -(gdBodyWidth - 0.75)
            dpP1.Y = Cb

            LocateMidArc(dpP0, dpP1, SloperBNeckPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            ' The second leg is that leg turned by -dAngle about the old tip, so the neckline dart
            ' takes the same angle as the shoulder dart.
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)

            ' The tip is reset to BShoulderDartLength from the legs' midpoint toward DartPoint.
            ' After this, the gdp dart globals describe the neckline dart, not the shoulder dart.
            P0 = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
            Locate(P0, DartPoint, udtShell.BShoulderDartLength, gdpBShoulderDtPt)
        End If


    End Sub ' SloperBackNecklineDarts()

#End Region


End Module
