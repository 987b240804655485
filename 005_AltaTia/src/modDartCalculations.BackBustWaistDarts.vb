' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDartCalculations

    Dim lReturnVal As Long
    Dim Depth As Double
    Dim FWaist As Double
    Dim BustAdj As Double
    Dim FArmDepth As Point2d
    Dim BWaist As Double
    Dim MidShlth As Point2d
    Dim SideBottomLength As Double
    Dim SideTopLength As Double
    Dim Distance As Double
    Dim Cwd As Double
    Dim NewBShldArm As Point2d
    Dim BShLth As Double
    Dim DartLength As Double
    Dim FWaistToSide As Double
    Dim BWaistDart As Double

    ''' <summary>
    ''' Sets the back shoulder dart globals from the current neck and shoulder points.
    ''' gbBackShoulderDart is cleared first, and it is set only when the back shoulder is more than
    ''' 0.24 longer than the front.
    ''' </summary>
    Friend Sub CalcBackShoulderDarts()
        gbBackShoulderDart = False

        Select Case giGarmentType
            Case GarmentTypes.TSHIRT
                ' T-shirts always lower the shoulder point by 1/4. The back shoulder is then set
                ' along the neck line to the front length plus 1/2.
                gdpBShldPt.Y = gdpBShldPt.Y + 1 / 4
                Locate(gdpBNeckPt, gdpBShldPt, gdFShLth + 1 / 2, gdpBShldPt)
            Case Else
                Select Case udtStyle.BDarts
                    Case BackDartsKnits.oneDart, BackDartsKnits.noDart '   No Dart
                        ' A nonzero ShoulderLength makes the back shoulder match the front. The
                        ' difference is then forced to 0 below, so no dart is flagged for these
                        ' styles.
                        If udtSetting.ShoulderLength <> 0 Then
                            gdpBShldPt.Y = gdpBShldPt.Y + 1 / 4
                            Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)
                        End If
                End Select
        End Select

        LegLength = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        ' Example: a shoulder length of 5 and a ShoulderDartPos of 0.25 place MidShlth 2.75 from
        ' the neck point.
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(gdpBNeckPt, gdpBShldPt, LegLength, MidShlth)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        ' This difference is the dart intake. It is split half on each side of MidShlth when the
        ' legs are laid out below.
        gdBShldDiff = BShLth - gdFShLth

        Select Case giGarmentType
            Case GarmentTypes.TSHIRT
                Select Case udtStyle.BDarts
                    Case BackDartsKnits.oneDart, BackDartsKnits.noDart '   No Dart
                        '   6/4/07  TFS Issue 2284
                        gdBShldDiff = 0
                    Case Else
                        If gdBShldDiff > 0.24 Then gbBackShoulderDart = True
                End Select
            Case Else
                Select Case udtStyle.BDarts
                    Case BackDartsKnits.oneDart, BackDartsKnits.noDart '   No Dart
                        If udtSetting.ShoulderLength <> 0 Then
                            gdBShldDiff = 0
                        Else
                            If gdBShldDiff > 0.24 Then gbBackShoulderDart = True
                        End If
                    Case Else
                        If gdBShldDiff > 0.24 Then gbBackShoulderDart = True
                End Select
        End Select


        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        ' The dart point lies BShoulderDartLength from MidShlth, toward (-gdBodyWidth, 0).
        Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
        ' The right leg is set to the left leg's distance from the dart point, so the two legs are
        ' equal before the angle is measured.
        Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)


        dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

        LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)

        ' NewBShldArm is the shoulder point turned by the dart angle. Cutting the
        ' neck-to-NewBShldArm line with the left leg puts that leg on the closed shoulder line,
        ' and the right leg is then matched to it.
        LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
        FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
        'gdpRightBackDt is the same length from the center back as gdpLeftBackDt   7/7/04
        LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
        Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
    End Sub

    Friend Sub TrueBackShoulderDart()

        Dim ptMid As New Point2d

        ptMid = LocateMid1(gdpRightBackDt, gdpLeftBackDt)
        ' Component 1 sets the dart length from BShoulderDartLength. Any other component uses
        ' FacingWidth.
        Select Case giComponentFlag
            Case 1
                Locate(ptMid, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)

            Case Else
                Locate(ptMid, gdpBShoulderDtPt, udtSetting.FacingWidth, gdpBShoulderDtPt)
        End Select

        P0 = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
        'NOTE:   CalcAngle recoded so leftDt = LeftDtArm
        dAngle = CalcAngle(gdpLeftBackDt, gdpBNeckPt, gdpBShoulderDtPt)

        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        LinePt(gdpLeftBackDt, gdpBShoulderDtPt, LegLength, Math.PI + dAngle, P1)
        FindInt(gdpBShoulderDtPt, P0, gdpLeftBackDt, P1, Int1)
        DrawDartCenter(gdpBShoulderDtPt, Int1) '4/8/96

        If giGarmentType = GarmentTypes.BLOUSE Then ' draw shoulder dart legs
            ' For two back shoulder darts on a blouse, the right leg is first matched to the left
            ' leg's length and drawn with DrawDartLeg.
            If udtStyle.BDarts = BackDartsWovens.TwoBackShoulderDart Then
                LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
                Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
                DrawDartLeg(gdpLeftBackDt, Int1)
                DrawDartLeg(gdpRightBackDt, Int1)
            Else
                AddLineBP(gdpLeftBackDt, Int1)
                AddLineBP(gdpRightBackDt, Int1)

            End If
        Else
            AddLineBP(gdpLeftBackDt, Int1)
            AddLineBP(gdpRightBackDt, Int1)
        End If

    End Sub

    ''' <summary>
    ''' Armhole version of the back dart. gdpBShldPt is overwritten with the turned shoulder point,
    ''' and the dart length starts at a fixed 3.
    ''' </summary>
    Friend Sub CalcBackArmscyeDarts()

        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        gdBShldDiff = BShLth - gdFShLth

        'v.17.2 Add Feb '09
        If gdBShldDiff >= 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, -dAngle, gdpBShldPt)

            ' dpP0 and dpP1 share one X and are 1.5 apart in Y, 5 and 6.5 below the shoulder,
            ' adjusted by BChestLevel and Armdrop. The left leg is found where FindArcInt meets
            ' this span.
            dpP0.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
            dpP0.Y = gdpBShldPt.Y - 5 + udtSetting.BChestLevel - udtSetting.Armdrop
            dpP1.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
            dpP1.Y = gdpBShldPt.Y - 6.5 + udtSetting.BChestLevel - udtSetting.Armdrop
            P0.X = 0
            P0.Y = gdpBShoulderDtPt.Y
            FindArcInt(gdpBShoulderDtPt, P0, gdpBShldPt, dpP0, dpP1, gdpLeftBackDt, P0, lReturnVal)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)

            'gdpRightBackDt is the same length from the center back as gdpLeftBackDt   7/7/04
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
            Dim ptMid As Point2d = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
            ' The dart point is moved to BShoulderDartLength from the midpoint of the two legs,
            ' toward its current position.
            Locate(ptMid, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        End If
    End Sub

    ''' <summary>
    ''' Only reads the stored setting. The computed value exists only after
    ''' DefaultBustCupAdjustment, or the user, has written udtSetting.BustCupAdj.
    ''' </summary>
    Friend Sub BustCupAdjustment(ByRef BustAdj As Double)

        '    Bust cup adjustment
        BustAdj = udtSetting.BustCupAdj

    End Sub

    '    Calculates the Front Bust Dart for Sheath gowns
    Friend Sub CalcSheathSideBustDart(ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)

        ' Woven sheath side bust dart. The dart point comes from the DartPtHorz and DartPtVert
        ' settings through GetFrontDartPoint, not from BustPoint.
        Dim WaistDartAngle As Double = 0
        Dim FWaist As Double = 0
        Dim SideDartAngle As Double = 0        'angle used to rotate darts
        Dim RLength As Double = 0
        Dim FSh1 As New Point2d ' Shoulder Dart xcen, xcenyDart length used to move shoulder dart
        Dim WaistDepth As Double = 0
        Dim dpU1 As New Point2d

        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(dpU1, dpP1)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' For Raglan, the T-shirt chest and hip replace the values from GetChest and GetHip, with
        ' no underbust step.
        If udtStyleText.UStyle = "Raglan" Then
            GetTShirtChest(FChest, BChest, FHip, BHip)
        End If

        Depth = udtMeas.Cf / 3 * 2
        WaistDepth = Depth + 1 - udtMeas.Cb / 2

        Cwd = CWDart(udtMeas.WaistCir + udtSetting.WaistEase)

        BWDart = GetSheathBackDartWidth()
        ' The value is positive here and is negated a few lines down. The Y sits 3/8 above the
        ' waist depth.
        FSideWaist.X = gdBodyWidth - BWaist - BWDart 'ChestCir2 - BWaist - BWaistDart
        FSideWaist.Y = WaistDepth - 3 / 8

        FSh1.x = -(udtMeas.FWidth / 2 - 1 / 4) + udtSetting.FChestWidth
        FSh1.y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel + BustAdj * 2

        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        'Flip the Dart Points for the Left Side Garment Pieces   2/26/07


        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y

        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)
        WaistDartAngle = WaistDartAngle / 2

        ' Locate A0 on Fb to establish Front chest width
        ' begin 4/4/07 
        dpP1.x = FSideWaist.X + 1 / 4
        dpP1.y = FSideWaist.Y

        ' The side waist is re-placed at the front waist less the centre dart, measured from the
        ' left leg.
        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, FWaist - Cwd, FSideWaist)

        ' Side top on SideDartLine:  NEW   1 1/4/8 = .3125/.375 = .833
        dpP1.x = dpU1.x - 1
        dpP1.y = dpU1.y


        '    from IncrAlg** 2.03 under Victorian - Changed *.75 to *.875, similar
        '    Side top intersection at underbust dart

        FindInt(FArmDepth, FSideWaist, dpU1, dpP1, SideTop)


        DartLength = LINELENGTH(dpU1, SideTop)
        LinePt(dpU1, SideTop, DartLength, WaistDartAngle, SideBottom)

        'Change the Line the Waist Dart Rotates About
        LegLength = LINELENGTH(WaistLeftDart, dpU1)
        LinePt(dpU1, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)


        LegLength = LINELENGTH(FSideWaist, dpU1)
        LinePt(dpU1, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(dpU1, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(dpU1, SideBottom, DartLength + BustAdj / 2, SideBottom)

        SideBottom.Y = SideBottom.Y - FSideWaist.Y      'Issue J327 - align top and bottom of dart to the same baseline.

        ' After the rotation the side waist is reset to the hip side point on Y = 0, and the side
        ' seam below the dart is cut against it.
        FSideWaist.X = -(FHip - 3 / 4)
        FSideWaist.Y = 0
        dAngle = CalcAngle(dpU1, SideTop, SideBottom)

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2

        LegLength = LINELENGTH(dpP0, dpU1)
        LinePt(dpU1, dpP0, LegLength, dAngle, P0)
        'find the SideBottom intersection
        FindInt(dpU1, SideBottom, P0, FSideWaist, SideBottom)

        If udtStyle.WaistFit = WaistFit.Straight Then
            FSideWaist.X = SideBottom.X
        End If
        ' 7/15/98  Open up the SideTop if A-Line Skirt
        If udtStyle.FDarts = FrontDartsWovens.BellShape Then
            '10/17/07
            dAngle = WaistDartAngle / 2
            ' WaistDartAngle is already half of the full angle. Halving it again opens SideTop by
            ' a quarter of the full angle.
            LegLength = LINELENGTH(dpU1, SideTop)
            LinePt(dpU1, SideTop, LegLength, dAngle, SideTop)
        End If

        Select Case udtStyle.FDarts
            Case FrontDartsWovens.twoDarts
                SideDartAngle = CalcAngle(dpU1, SideTop, SideBottom)
                ' With two darts, SideBottom moves to the midpoint between itself and the side
                ' waist.
                LocateMid(FSideWaist, SideBottom, SideBottom)


                LegLength = LINELENGTH(SideBottom, dpU1)
                LinePt(dpU1, SideBottom, LegLength, -SideDartAngle, SideTop)

        End Select
        ' 4/25/08 TFS Issue J1035
        If Not udtSetting.DartOverride = 0 Then
            RLength = INCHtoRAD(dpU1, FSh1, udtSetting.DartOverride * 2)

            LegLength = LINELENGTH(dpU1, SideTop)
            LinePt(dpU1, SideTop, LegLength, -RLength, SideTop)

        End If

        LegLength = LINELENGTH(dpU1, SideBottom)
        Locate(dpU1, SideTop, LegLength, SideTop)

        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
        If SideBottomLength < 2.5 Then
            SideDartAngle = CalcAngle(dpU1, SideTop, SideBottom)

            LegLength = LINELENGTH(dpU1, SideTop)
            LinePt(dpU1, SideTop, LegLength, -SideDartAngle / 4, SideTop)

            LegLength = LINELENGTH(dpU1, SideBottom)
            LinePt(dpU1, SideBottom, LegLength, -SideDartAngle / 4, SideBottom)
        End If

        SideDartCenter = LocateMid1(SideTop, SideBottom)
        dAngle = CalcAngle(SideBottom, dpU1, FSideWaist)

        LegLength = LINELENGTH(dpU1, SideBottom)
        LinePt(SideBottom, dpU1, LegLength, Math.PI - dAngle, P4)
        FindInt(dpU1, SideDartCenter, SideBottom, P4, SideDartCenter)

        Locate(dpU1, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        'v.2.1 This change is to keep consistent with other programs not sure if it breaks anything
        If Not udtSetting.Armdrop = 0 Then Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)

        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(dpU1, FArmDepth)
            LinePt(dpU1, FArmDepth, LegLength, -RLength, FArmDepth)
        End If

        ' This is the only side dart routine that publishes SideBottom to a global.
        gdpSideBottom.X = SideBottom.X
        gdpSideBottom.Y = SideBottom.Y
    End Sub

    ''' <summary>
    ''' Cb is ByVal, so lowering it by BNeckDepth changes only the local copy.
    ''' </summary>
    Friend Sub CalcBackNecklineDarts(ByRef DartPoint As Point2d, ByVal Cb As Double, ByRef BShoulderNeck As Point2d)

        Cb = Cb - udtSetting.BNeckDepth
        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)

        ' A nonzero ShoulderLength zeroes the difference, and the next block raises it to 1/4.
        ' Either way gbBackShoulderDart ends True and gdBShldDiff is at least 1/4.
        If udtSetting.ShoulderLength <> 0 Then
            gdBShldDiff = 0
        Else
            BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
            gdBShldDiff = BShLth - gdFShLth
        End If
        'v.17.2 Feb '09
        If gdBShldDiff > 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = False Then
            'Scoop-Across Cb neckline with no Shoulder dart
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            ' BShoulderNeck is the neck point turned back by -dAngle about the dart point.
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, -dAngle, BShoulderNeck)
            ' Locate CB to left side of
            dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
            dpP0.Y = Cb + udtSetting.BNeckHeight
            dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
            dpP1.Y = Cb + udtSetting.BNeckHeight
            LocateMidArc(dpP0, dpP1, gdpBNeckPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            '4/21/08 TFS Issue J1213 consolidate multiple code.
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
            P0 = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
            Locate(P0, DartPoint, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        End If

    End Sub

    ''' <summary>
    ''' The side seam shifts are applied before the straight fit evens chest and hip. There is no
    ''' underbust step, so the front and back chest differ only by SideArmPoint.
    ''' </summary>
    Friend Sub GetTShirtChest(ByRef FChest As Double, ByRef BChest As Double, ByRef FHip As Double, ByRef BHip As Double)

        If udtSetting.StretchReduction = 0 Then udtSetting.StretchReduction = 1

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

        '   Alter Front Chest and Back Chest based on Position of Side Seam at Underarm Level
        If udtSetting.SideArmPoint = 0 Then
            'no correction necessary
        ElseIf udtSetting.SideArmPoint > 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        '   Alter Front Hip and Back Hip based on Position of Side Seam at Hem Level
        ' or hip Line.depending on the Garment and style
        If udtSetting.SideHipPoint = 0 Then
            'no correction necessary
        ElseIf udtSetting.SideHipPoint > 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        Select Case udtStyle.WaistFit
            Case WaistFit.Straight
                '6/19/03 Think that this should really come from the Hip measurement since the Waist is not fitted.
                If FChest > FHip Then
                    FHip = FChest
                    BHip = BChest
                ElseIf FHip > FChest Then
                    FChest = FHip
                    BChest = BHip
                Else
                    FHip = FChest
                    BHip = BChest
                End If
        End Select

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip

    End Sub

    ''' <summary>
    ''' Centre waist dart by band of WaistCir. An upper bound belongs to the lower band. Zero
    ''' through 17.5 give 1.625, the steps are 1/8, and anything over 58.5 gives 4.625. For example,
    ''' 28 gives 2.625 and 28.6 gives 2.75.
    ''' </summary>
    Friend Function CWDart(ByVal WaistCir As Double) As Double
        CWDart = 0

        If WaistCir = 0 Then CWDart = 0
        If WaistCir <= 17.5 Then CWDart = 1.625
        If WaistCir > 17.5 And WaistCir <= 19 Then CWDart = 1.75
        If WaistCir > 19 And WaistCir <= 21.5 Then CWDart = 1.875
        If WaistCir > 21.5 And WaistCir <= 22.5 Then CWDart = 2
        If WaistCir > 22.5 And WaistCir <= 23.5 Then CWDart = 2.125
        If WaistCir > 23.5 And WaistCir <= 24.5 Then CWDart = 2.25
        If WaistCir > 24.5 And WaistCir <= 25.5 Then CWDart = 2.375
        If WaistCir > 25.5 And WaistCir <= 26.5 Then CWDart = 2.5
        If WaistCir > 26.5 And WaistCir <= 28.5 Then CWDart = 2.625
        If WaistCir > 28.5 And WaistCir <= 30.5 Then CWDart = 2.75
        If WaistCir > 30.5 And WaistCir <= 32.5 Then CWDart = 2.875
        If WaistCir > 32.5 And WaistCir <= 34.5 Then CWDart = 3
        If WaistCir > 34.5 And WaistCir <= 36.5 Then CWDart = 3.125
        If WaistCir > 36.5 And WaistCir <= 38.5 Then CWDart = 3.25
        If WaistCir > 38.5 And WaistCir <= 40.5 Then CWDart = 3.375
        If WaistCir > 40.5 And WaistCir <= 42.5 Then CWDart = 3.5
        If WaistCir > 42.5 And WaistCir <= 44.5 Then CWDart = 3.625
        If WaistCir > 44.5 And WaistCir <= 46.5 Then CWDart = 3.75
        If WaistCir > 46.5 And WaistCir <= 48.5 Then CWDart = 3.875
        If WaistCir > 48.5 And WaistCir <= 50.5 Then CWDart = 4
        If WaistCir > 50.5 And WaistCir <= 52.5 Then CWDart = 4.125
        If WaistCir > 52.5 And WaistCir <= 54.5 Then CWDart = 4.25
        If WaistCir > 54.5 And WaistCir <= 56.5 Then CWDart = 4.375
        If WaistCir > 56.5 And WaistCir <= 58.5 Then CWDart = 4.5
        If WaistCir > 58.5 Then CWDart = 4.625

        'v.17.2 Add Feb '09  When WaistCir = 0 and  CWDart becomes = BustPoint which causes an unhandled exception when Cwd > BustPoint
        If CWDart >= udtMeas.BustPoint Then
            CWDart = udtMeas.BustPoint - 0.125
        End If

    End Function

    ''' <summary>
    ''' Back dart width by chest minus waist, rising 1/16 per inch. A difference of 0 gives 0.125,
    ''' up to 1 gives 0.25, and over 15 gives 1.1875. A negative difference gives 0. For example, 36
    ''' - 28 = 8 gives 0.6875.
    ''' </summary>
    Friend Function GetSheathBackDartWidth() As Double

        Dim BWDIFF As Double = 0

        BWDIFF = udtMeas.ChestCir - udtMeas.WaistCir
        If BWDIFF = 0 Then
            Return (0.125)
        ElseIf BWDIFF > 0 And BWDIFF <= 1 Then
            Return (0.25)
        ElseIf BWDIFF > 1 And BWDIFF <= 2 Then
            Return (0.3125)
        ElseIf BWDIFF > 2 And BWDIFF <= 3 Then
            Return (0.375)
        ElseIf BWDIFF > 3 And BWDIFF <= 4 Then
            Return (0.4375)
        ElseIf BWDIFF > 4 And BWDIFF <= 5 Then
            Return (0.5)
        ElseIf BWDIFF > 5 And BWDIFF <= 6 Then
            Return (0.5625)
        ElseIf BWDIFF > 6 And BWDIFF <= 7 Then
            Return (0.625)
        ElseIf BWDIFF > 7 And BWDIFF <= 8 Then
            Return (0.6875)
        ElseIf BWDIFF > 8 And BWDIFF <= 9 Then
            Return (0.75)
        ElseIf BWDIFF > 9 And BWDIFF <= 10 Then
            Return (0.8125)
        ElseIf BWDIFF > 10 And BWDIFF <= 11 Then
            Return (0.875)
        ElseIf BWDIFF > 11 And BWDIFF <= 12 Then
            Return (0.9375)
        ElseIf BWDIFF > 12 And BWDIFF <= 13 Then
            Return (1)
        ElseIf BWDIFF > 13 And BWDIFF <= 14 Then
            Return (1.0625)
        ElseIf BWDIFF > 14 And BWDIFF <= 15 Then
            Return (1.125)
        ElseIf BWDIFF > 15 Then
            Return (1.1875)
        Else
            Return (0)
        End If

    End Function

    ''' <summary>
    ''' Returns the angle between the two waist dart legs, seen from the bust point dpU2. The legs
    ''' are written back ByRef. It also rewrites many module fields, so callers that need their own
    ''' FChest, Depth or BWaist must set them up before calling this.
    ''' </summary>
    Friend Sub CalcWaistDartAngle(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d,
                                    ByRef WaistDartAngle As Double)
        'calculates the angle of the waistline darts.
        'Modify waistdart angle calculations for changes to sweeper darts.

        Dim Chestcircum As Double = 0
        Dim WaistCircum As Double = 0
        Dim DartDist As Double = 0
        Dim FTotDart As Double = 0
        Dim ChestCir2 As Double = 0
        Dim dpU2 As New Point2d


        Chestcircum = udtMeas.ChestCir + udtSetting.ChestEase
        WaistCircum = udtMeas.WaistCir + udtSetting.WaistEase

        ' The waist is kept at least 6 below the chest. For example, chest 36 + 2 = 38 and waist
        ' 34 + 1 = 35 give a waist of 32.
        If WaistCircum > Chestcircum - 6 Then WaistCircum = Chestcircum - 6

        '12/18/01  TFS Issue 1024
        Depth = udtMeas.Cf / 3 * 2
        ' This is the raw ChestCir with no ease.
        ChestCir2 = udtMeas.ChestCir / 2
        ' The back chest here comes from underbust + 4 and leaves out ChestEase, which GetChest
        ' adds.
        BChest = (udtMeas.UnderBust + 4) / 4
        'Front chest total dart is the difference between the total back dart and one-eighth of the full bust circumference.
        FTotDart = (Chestcircum / 4) - BChest
        ' Example: ChestCir 36, ChestEase 2 and UnderBust 30 give Chestcircum 38 and BChest 8.5.
        ' That makes FTotDart 9.5 - 8.5 = 1 and FChest 10.5.
        FChest = (Chestcircum / 4) + FTotDart
        ' The front waist quarter is 3/4 larger than the back. For example, a waist of 28 gives a
        ' back of 6.625 and a front of 7.375.
        BWaist = (WaistCircum / 4) - 3 / 8
        FWaist = (WaistCircum / 4) + 3 / 8
        Cwd = CWDart(WaistCircum)
        DartDist = Depth + 1 - udtMeas.Cb / 2
        dpU2.X = -(udtMeas.BustPoint)
        dpU2.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth
        If Cwd >= udtMeas.BustPoint Then Cwd = dpU2.X - 1 / 8
        BWaistDart = GetSheathBackDartWidth()
        FSideWaist.X = -(ChestCir2 - BWaist - BWaistDart)
        FSideWaist.Y = DartDist - 3 / 8
        ' This is the front waist left for the side of the centre front dart. It is the span that
        ' Locate lays out from the right leg toward the side waist.
        FWaistToSide = FWaist - Cwd
        WaistRightDart.X = -Cwd
        WaistRightDart.Y = 0
        DartLength = LINELENGTH(dpU2, WaistRightDart)
        ' Placing the left leg at the same distance from dpU2 as the right leg makes both legs
        ' equal. The angle between them is the dart angle returned.
        Locate(FSideWaist, WaistRightDart, FWaistToSide, P0)
        Locate(dpU2, P0, DartLength, WaistLeftDart)
        WaistDartAngle = CalcAngle(dpU2, WaistLeftDart, WaistRightDart)

    End Sub

    ''' <summary>
    ''' Derives the cup adjustment from chest minus (underbust + 4) and stores it in
    ''' udtSetting.BustCupAdj. CInt rounds a half to the even integer, so a difference of 2.5 counts
    ''' as 2.
    ''' </summary>
    Friend Sub DefaultBustCupAdjustment(ByRef BustAdj As Double)

        '    Bust cup adjustment
        '11/26/01  Bp-Up - Bmin.  Bmin varies depending on body type
        Dim BrasizeDiff As Integer = 0
        Dim Bminimum As Double = 0

        Bminimum = udtMeas.UnderBust + 4
        BrasizeDiff = CInt(udtMeas.ChestCir - Bminimum)

        ' Differences of -1 to 2 use fixed steps. Anything else, including values below -1, uses
        ' (diff - 2) * 0.1875. For example, ChestCir 38 and UnderBust 30 give 38 - 34 = 4, so
        ' BustAdj = 0.375. A difference of -3 gives -0.9375.
        Select Case BrasizeDiff
            Case -1
                BustAdj = -0.375
            Case 0
                BustAdj = -0.25
            Case 1
                BustAdj = -0.1875
            Case 2
                BustAdj = 0
            Case Else
                '6/13/03 changed to three-eights-inch increments
                BustAdj = (BrasizeDiff - 2) * 0.375 / 2
        End Select

        udtSetting.BustCupAdj = BustAdj

    End Sub

    Friend Sub CalcBackArmDepth(ByVal gdFSideseamLength As Double, ByVal BSideWaist As Point2d, ByRef BArmDepth As Point2d)

        ' Only the Y that Locate finds is kept. X is then replaced by -(gdBodyWidth - BChest),
        ' using the module field BChest.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BArmDepth.x = -(gdBodyWidth - BChest)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

    End Sub

    ''' <summary>
    ''' The difference is floored at 1/4 as in the neckline version; &gt;= here and &gt; there give
    ''' the same result at exactly 1/4. The dart length here is a fixed 3, not BShoulderDartLength.
    ''' </summary>
    Friend Sub CalcBackCenterDarts(ByRef DartPoint As Point2d, ByVal Cb As Double, ByRef BShoulderNeck As Point2d)

        Cb = Cb - udtSetting.BNeckDepth
        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)

        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        gdBShldDiff = BShLth - gdFShLth
        'v.17.2 Feb '09
        If gdBShldDiff >= 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = False Then
            'Scoop-Across Cb neckline with no Shoulder dart
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)

            'v.18.2 Aug '10
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            ' gdpBNeckPt itself is overwritten with its turned position, so every later user of
            ' the global sees the moved neck point.
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, dAngle, gdpBNeckPt)
            ' Locate CB to left side of
            dpP0.X = -gdBodyWidth
            dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            ' gdpCbNeck and gdpBDartMidNeck are turned copies of points on the lowered Cb line, at
            ' -gdBodyWidth and 0.5 in from it.
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpCbNeck)

            ' Locate CB to left side of MidDartPoint
            dpP0.X = -(gdBodyWidth - 0.5)
            dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpBDartMidNeck)

            dpP0.X = -gdBodyWidth
            dpP0.Y = gdpBShoulderDtPt.Y
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            ' Both final legs lie at the dart point's height. The left leg is on X = -gdBodyWidth,
            ' and the right leg is that point turned by dAngle.
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpRightBackDt)
            gdpLeftBackDt.X = -gdBodyWidth
            gdpLeftBackDt.Y = gdpBShoulderDtPt.Y
        End If

    End Sub

End Module
