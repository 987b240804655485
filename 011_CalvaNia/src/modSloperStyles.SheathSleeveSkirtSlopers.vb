' Draws three basic pattern blocks: the back bodice, the sleeve and the front skirt. Each is built
' from lines and three-point arcs on its own CAD layer (196, 199 and 197), then that layer is
' shifted into place. Coordinates are held in module-level point variables, and scratch points
' such as dpP0, dpP1 and Distance are reassigned before each use. The back bodice stores its
' armhole arc lengths in module fields, and SleeveSloper reads gdSloperBArmLength together with
' gdSloperFArmLength to size the cap, so the back armhole has to be drawn before the sleeve.
' SkirtSloperFront ends by calling SkirtSloperBack, so the back skirt follows the front.
Partial Module modSloperStyles

    ''' <summary>
    ''' Builds the back bodice on layer 196 with the waist at Y = 0 and the centre back line at X =
    ''' -gdSloperBodyWidth. It draws the neck, the shoulder, the two-arc armhole, the side seam and
    ''' the waist darts. For some garment types it adds a hip section and a longer body down to
    ''' FinLength. It then separates the layer by gdSloperXOffset.
    ''' </summary>
    Friend Sub SheathSloperBack()

        gActiveCAD.SetLayer(-1, 196)
        gActiveCAD.SetColor(-1, colSloper)

        ' A FinLength of zero counts as unset, and knee depth becomes the default, so the hem
        ' lines drawn further down have a depth to use.
        If udtShell.FinLength = 0 Then udtShell.FinLength = udtShell.KneeDepth

        ' These calls come first because the shoulder line and the armhole below start from
        ' SloperBNeckPt and SloperBShoulderPt.
        CalcSloperNeckline(Cb)
        CalcSloperNeckShoulderPoints(BustAdj)

        Depth = (SloperCf / 3#) * 2#
        Dim HoleDepth As Double = (Depth + 1#) - (udtMeas.Cb / 2#)
        Cwd = udtShell.BTorsoDartPosition
        Dim BDartWidth As Double = GetBackDartWidth(BWaist, BHip)
        ' Each width is a quarter of a circumference plus ease, since the back piece covers one
        ' quarter of the body; the chest starts from the underbust plus 4. ChestDiff is clamped at
        ' zero, so a chest smaller than this base does not give a negative difference.
        BChest = (udtMeas.UnderBust + 4.0 + udtShell.ChestEase) / 4.0
        ChestDiff = (udtMeas.ChestCir + udtShell.ChestEase) / 4.0 - BChest
        If ChestDiff < 0.0 Then ChestDiff = 0.0

        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4.0
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4.0

        ' Both branches come down to BChest minus SideArmPoint: a positive value narrows the side
        ' at the underarm and a negative one widens it (-0.5 adds 0.5). The hip adjustment on the
        ' next line follows the same rule.
        If udtShell.SideArmPoint > 0 Then BChest = BChest - udtShell.SideArmPoint _
            Else If udtShell.SideArmPoint < 0 Then BChest = BChest + Math.Abs(udtShell.SideArmPoint)
        If udtShell.SideHipPoint > 0 Then BHip = BHip - udtShell.SideHipPoint _
            Else If udtShell.SideHipPoint < 0 Then BHip = BHip + Math.Abs(udtShell.SideHipPoint)

        BSideWaist.X = -(gdSloperBodyWidth - BDartWidth - BWaist)
        BSideWaist.Y = Depth + 1.0 - (udtMeas.Cb / 2.0)
        BSideHip.X = -(gdSloperBodyWidth - BHip)
        BSideHip.Y = -udtShell.HipDepth


        ' Dart intake is the hip-to-waist difference less 0.75, which matches the 0.75 by which
        ' the side waist below is set in from the hip width; two darts share it equally. A floor
        ' of 0.25 keeps a visible dart. Example: BHip 10 and BWaist 7.5 give 1.75 for one dart, or
        ' 0.875 each for two.
        Select Case udtShell.NumBTorsoDarts
            Case 2
                BDartWidth = (BHip - 0.75 - BWaist) / 2.0
                If BDartWidth < 0.25 Then BDartWidth = 0.25
            Case Else
                BDartWidth = BHip - 0.75 - BWaist
                If BDartWidth < 0.25 Then BDartWidth = 0.25
        End Select

        ' The dart centre is placed BTorsoDartPosition plus half a dart width in from centre back,
        ' so the left leg (centre minus half width) lands exactly BTorsoDartPosition from the
        ' centre back line.
        BUDartPoint.X = -(gdSloperBodyWidth - udtShell.BTorsoDartPosition - (BDartWidth / 2.0))
        ' Depth - HoleDepth simplifies to Cb/2 - 1, so the upper tip is Cb/2 - 1 - UBDartLength
        ' above the waist; Cb 16 and UBDartLength 2 give 5. The lower tip sits LBDartLength below
        ' the waist, straight under the upper one.
        BUDartPoint.Y = Depth - HoleDepth - udtShell.UBDartLength
        BLDartPoint.X = BUDartPoint.X
        BLDartPoint.Y = -udtShell.LBDartLength

        WaistLeftDart.X = BUDartPoint.X - (BDartWidth / 2.0)
        WaistLeftDart.Y = 0.0
        WaistRightDart.X = BUDartPoint.X + (BDartWidth / 2.0)
        WaistRightDart.Y = 0.0

        ' The centre back line and the neck arc stop at this height: the centre back height
        ' lowered by the back neck depth.
        CbAtNeck = Cb - udtShell.BNeckDepth

        ' The underarm point sits at armhole depth, BChest in from centre back. The side waist is
        ' then reset onto the waist line (Y = 0), 0.75 inside the hip width measured from
        ' gdBodyWidth.
        BArmDepth.X = -(gdSloperBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0.0

        'Calc back armscye
        CalcSloperBackArmDepth(dSloperFSideseamLength, BSideWaist, ArmscyeTop, BArmDepth)

        ' The upper armhole arc runs from the shoulder through UarmMid, 0.125 in and 0.75 down, to
        ' ArmscyeTop. ArmscyeTop is halfway between the shoulder and underarm heights, raised by
        ' BChestLevel and set out by BChestWidth; a shoulder at Y 16 and an arm depth of 8 give 12
        ' + BChestLevel. LArmMid, 0.25 lower, is the middle point of the lower arc.
        UarmMid.X = SloperBShoulderPt.X - 0.125
        UarmMid.Y = SloperBShoulderPt.Y - 0.75
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtShell.BChestWidth
        ArmscyeTop.Y = (SloperBShoulderPt.Y) - ((SloperBShoulderPt.Y - BArmDepth.Y) / 2.0) + (udtShell.BChestLevel)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        ' SloperBackShoulderDarts is called here, before the shoulder lines below that join
        ' SloperLeftDt, SloperRightDt and SloperBShoulderDtPt.
        If udtShell.ShoulderLength = 0.0 Then SloperBackShoulderDarts()

        ' A horizontal guide runs at armhole depth to the underarm point, then the centre back
        ' line rises from the waist up to CbAtNeck.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        AddLineBP(dpP0, BArmDepth)
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = 0.0
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = CbAtNeck
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = CbAtNeck
        dpP1.X = -(gdSloperBodyWidth - 0.5)
        dpP1.Y = CbAtNeck
        ' Back neck curve from centre back to the neck point; the middle point, 0.5 along at the
        ' same height, shapes how the curve leaves centre back.
        AddArcBP(dpP0, dpP1, SloperBNeckPt)

        ' With a shoulder dart, the shoulder becomes the neck-to-left-leg segment, two dart legs
        ' meeting at SloperBShoulderDtPt, and the right-leg-to-shoulder segment; otherwise it is
        ' one straight line.
        If udtShell.ShoulderLength = 0.0 Then
            AddLineBP(SloperBNeckPt, SloperLeftDt)
            AddLineBP(SloperLeftDt, SloperBShoulderDtPt)
            AddLineBP(SloperRightDt, SloperBShoulderPt)
            AddLineBP(SloperRightDt, SloperBShoulderDtPt)
        Else
            AddLineBP(SloperBNeckPt, SloperBShoulderPt)
        End If

        AddArcBP(SloperBShoulderPt, UarmMid, ArmscyeTop)
        ' Arc lengths are kept in module fields because SleeveSloper sizes its cap from
        ' gdSloperBArmLength, so this method has to run before the sleeve is drafted.
        gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot
        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(WaistRightDart, BUDartPoint)
        AddLineBP(WaistLeftDart, BUDartPoint)

        ' The lower dart legs depend on the garment. Lehnga draws them only for the kaftan and
        ' kameez styles, Pants only for Shorts or HipLevel, and Overalls only at HipLevel. Every
        ' other type draws them.
        Select Case giGarmentType
            Case GarmentTemplate.eGarmentType.Lehnga
                Select Case udtStyleText.UStyle
                    Case "Kaftan 1", "Kaftan 2", "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kameez Tunic"
                        AddLineBP(WaistRightDart, BLDartPoint)
                        AddLineBP(WaistLeftDart, BLDartPoint)
                End Select
            Case GarmentTemplate.eGarmentType.Pants
                Select Case udtStyle.ULength
                    Case UPantsStyles.eLength.Shorts, UPantsStyles.eLength.HipLevel
                        AddLineBP(WaistRightDart, BLDartPoint)
                        AddLineBP(WaistLeftDart, BLDartPoint)
                End Select
            Case GarmentTemplate.eGarmentType.Overalls, GarmentTemplate.eGarmentType.OverallsSkirt
                If udtStyle.ULength = UPantsStyles.eLength.HipLevel Then
                    AddLineBP(WaistRightDart, BLDartPoint)
                    AddLineBP(WaistLeftDart, BLDartPoint)
                End If

            Case Else
                AddLineBP(WaistRightDart, BLDartPoint)
                AddLineBP(WaistLeftDart, BLDartPoint)
        End Select

        ' The second dart keeps the same width but is 1 shorter at each tip, and its left leg
        ' starts 2 beyond the first dart's right leg. With the first right leg at -12 and a width
        ' of 0.875, the second dart spans -10 to -9.125 with its tips at -9.5625. The first dart
        ' was already drawn, so only the second one uses the moved points.
        If udtShell.NumBTorsoDarts = 2 Then

            Dim DartSpacing As Integer = 2
            Dim DartShift As Integer = 1
            BUDartPoint.Y = BUDartPoint.Y - DartShift
            BLDartPoint.Y = BLDartPoint.Y + DartShift

            WaistLeftDart.X = WaistRightDart.X + DartSpacing
            WaistLeftDart.Y = 0.0
            WaistRightDart.X = WaistLeftDart.X + BDartWidth
            WaistRightDart.Y = 0.0

            BUDartPoint.X = WaistLeftDart.X + (BDartWidth / 2.0)
            BLDartPoint.X = WaistLeftDart.X + (BDartWidth / 2.0)

            AddLineBP(WaistRightDart, BUDartPoint)
            AddLineBP(WaistLeftDart, BUDartPoint)

            ' The same garment rule as for the first dart decides whether these lower legs are
            ' drawn.
            Select Case giGarmentType
                Case GarmentTemplate.eGarmentType.Lehnga
                    Select Case udtStyleText.UStyle
                        Case "Kaftan 1", "Kaftan 2", "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kameez Tunic"
                            AddLineBP(WaistRightDart, BLDartPoint)
                            AddLineBP(WaistLeftDart, BLDartPoint)
                    End Select
                Case GarmentTemplate.eGarmentType.Pants
                    Select Case udtStyle.ULength
                        Case UPantsStyles.eLength.Shorts, UPantsStyles.eLength.HipLevel
                            AddLineBP(WaistRightDart, BLDartPoint)
                            AddLineBP(WaistLeftDart, BLDartPoint)
                    End Select
                Case GarmentTemplate.eGarmentType.Overalls, GarmentTemplate.eGarmentType.OverallsSkirt
                    If udtStyle.ULength = UPantsStyles.eLength.HipLevel Then
                        AddLineBP(WaistRightDart, BLDartPoint)
                        AddLineBP(WaistLeftDart, BLDartPoint)
                    End If

                Case Else
                    AddLineBP(WaistRightDart, BLDartPoint)
                    AddLineBP(WaistLeftDart, BLDartPoint)
            End Select
        End If

        ' The hip section follows the same garment rule. Centre back drops from the waist to
        ' HipDepth, and the side curves from side waist to side hip through a point 0.25 above the
        ' hip. The hip line then closes back to centre back; in Case Else it starts from BSideHip,
        ' which is the same point the other branches compute.
        Select Case giGarmentType
            Case GarmentTemplate.eGarmentType.Lehnga
                Select Case udtStyleText.UStyle
                    Case "Kaftan 1", "Kaftan 2", "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kameez Tunic"
                        dpP0.X = -gdSloperBodyWidth
                        dpP0.Y = 0.0
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = -udtShell.HipDepth
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = BSideHip.X
                        dpP1.Y = BSideHip.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHip)
                        dpP0.X = -(gdSloperBodyWidth - BHip)
                        dpP0.Y = -udtShell.HipDepth
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = -udtShell.HipDepth
                        AddLineBP(dpP0, dpP1)
                End Select
            Case GarmentTemplate.eGarmentType.Pants
                Select Case udtStyle.ULength
                    Case UPantsStyles.eLength.Shorts, UPantsStyles.eLength.HipLevel
                        dpP0.X = -gdSloperBodyWidth
                        dpP0.Y = 0.0
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = -udtShell.HipDepth
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = BSideHip.X
                        dpP1.Y = BSideHip.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHip)
                        dpP0.X = -(gdSloperBodyWidth - BHip)
                        dpP0.Y = -udtShell.HipDepth
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = -udtShell.HipDepth
                        AddLineBP(dpP0, dpP1)
                End Select
            Case GarmentTemplate.eGarmentType.Overalls, GarmentTemplate.eGarmentType.OverallsSkirt
                If udtStyle.ULength = UPantsStyles.eLength.HipLevel Then

                    dpP0.X = -gdSloperBodyWidth
                    dpP0.Y = 0.0
                    dpP1.X = -gdSloperBodyWidth
                    dpP1.Y = -udtShell.HipDepth
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHip)
                    dpP0.X = -(gdSloperBodyWidth - BHip)
                    dpP0.Y = -udtShell.HipDepth
                    dpP1.X = -gdSloperBodyWidth
                    dpP1.Y = -udtShell.HipDepth
                    AddLineBP(dpP0, dpP1)

                End If
            Case Else
                dpP0.X = -gdSloperBodyWidth
                dpP0.Y = 0.0
                dpP1.X = -gdSloperBodyWidth
                dpP1.Y = -udtShell.HipDepth
                AddLineBP(dpP0, dpP1)
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)
                dpP1.X = -gdSloperBodyWidth
                dpP1.Y = -udtShell.HipDepth
                AddLineBP(BSideHip, dpP1)
        End Select

        ' The waist line runs from centre back to the side waist that was reset onto Y = 0.
        CbWaistPt.X = -gdSloperBodyWidth
        CbWaistPt.Y = 0.0
        AddLineBP(CbWaistPt, BSideWaist)

        ' Only the kaftan and kameez Lehnga styles, Pants in Shorts length, and the Shorts type
        ' extend below the hip. They get a straight side line down to FinLength and a hem back to
        ' centre back; the others stop at the hip line or the waist.
        Select Case giGarmentType
            Case GarmentTemplate.eGarmentType.Lehnga
                Select Case udtStyleText.UStyle
                    Case "Kaftan 1", "Kaftan 2", "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kameez Tunic"
                        dpP1.X = BSideHip.X
                        dpP1.Y = -udtShell.FinLength
                        AddLineBP(BSideHip, dpP1)
                        dpP0.X = BSideHip.X
                        dpP0.Y = -udtShell.FinLength
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = -udtShell.FinLength
                        AddLineBP(dpP0, dpP1)
                End Select
            Case GarmentTemplate.eGarmentType.Pants
                Select Case udtStyle.ULength
                    Case UPantsStyles.eLength.Shorts
                        dpP1.X = BSideHip.X
                        dpP1.Y = -udtShell.FinLength
                        AddLineBP(BSideHip, dpP1)
                        dpP0.X = BSideHip.X
                        dpP0.Y = -udtShell.FinLength
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = -udtShell.FinLength
                        AddLineBP(dpP0, dpP1)
                End Select
            Case GarmentTemplate.eGarmentType.Shorts
                dpP1.X = BSideHip.X
                dpP1.Y = -udtShell.FinLength
                AddLineBP(BSideHip, dpP1)
                dpP0.X = BSideHip.X
                dpP0.Y = -udtShell.FinLength
                dpP1.X = -gdSloperBodyWidth
                dpP1.Y = -udtShell.FinLength
                AddLineBP(dpP0, dpP1)

        End Select

        ' Every branch gives SeparatePieces the same offset (gdSloperXOffset, 0) for layer 196, so
        ' the garment type does not change where the back is placed.
        Select Case giGarmentType
            Case GarmentTemplate.eGarmentType.Overalls
                Select Case udtStyleText.UStyle
                    Case "Overalls", "Coveralls"
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = 0.0
                        SeparatePieces(196, dpP0)
                    Case Else
                        'separate back and skirt
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = 0.0
                        SeparatePieces(196, dpP0)
                End Select
            Case Else
                dpP0.X = gdSloperXOffset
                dpP0.Y = 0.0
                SeparatePieces(196, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Drafts the sleeve on layer 199 with the wrist at Y = 0, the bicep line at Y = SleeveLength
    ''' and the cap top at SleeveLength plus the cap height. The back half lies at negative X and
    ''' the front at positive X. Any exception is passed to GeneralError with this method's name,
    ''' which can leave a partly drawn sleeve on the layer.
    ''' </summary>
    Friend Sub SleeveSloper()

        Try

            Dim WristHem As Double
            Dim lptSPoint, lptEPoint, lpBackBicepPt, lpBackCapPt, lpFrontBicepPt, lpFrontCapPt As Point2d

            gActiveCAD.SetLayer(-1, 199)
            gActiveCAD.SetColor(-1, colSloper)

            ' A zero sleeve length or hem width counts as unset and is replaced from udtDefault
            ' before any geometry uses it.
            If udtShell.SleeveLength = 0 Then udtShell.SleeveLength = udtDefault.SleeveWristLen
            If udtShell.SleeveHem = 0 Then udtShell.SleeveHem = udtDefault.SleeveWristHem


            Dim gdSloperArmTopLength As Double = gdSloperBArmLength
            Dim gdSloperArmBottomLength As Double = gdSloperFArmLength
            Dim dAvFrontBackLength As Double
            Dim dDistanceRev As Double


            ' Cap height is the mean of the back and front armhole lengths times (0.7 -
            ' gdSloperCapIncrement), so a larger increment gives a lower cap. Example: armholes 9
            ' and 8 with increment 0 give 8.5 × 0.7 = 5.95.
            Dim ajustmentC As Double = 0.7 - gdSloperCapIncrement

            dAvFrontBackLength = ((gdSloperArmTopLength + gdSloperArmBottomLength) / 2.0) * ajustmentC
            Dim ShoulderLengthSl As Double = dAvFrontBackLength + udtShell.SleeveLength

            'points for the armscye curve
            Dim PointD00 As New Point2d 'back armscye
            Dim PointBack As New Point2d
            Dim PointFront As New Point2d
            Dim PointD0 As New Point2d
            'Cap Half Bicep
            Dim dCapHalfBicep As Double
            Dim dFirstBackFrontArmLength As Double
            Dim dSecondBackFrontArmLength As Double
            Dim dAverageFrontBackCap As Double


            'front and back bust point
            Dim dFrontBackBustPointDistance As Double

            'fullness
            Dim dHalfBicepLineHalfDistance As Double
            Dim dSleeveSLopBicepLineFullness As Double
            Dim dWristPoint As Double


            ' Each half bicep width is the remaining leg of a right triangle whose hypotenuse is
            ' that armhole length and whose height is the cap height; with 9, 8 and 5.95 this
            ' gives about 6.753 back and 5.348 front. An armhole shorter than the cap height makes
            ' Math.Sqrt return NaN, which then carries into every point built from it.
            dFirstBackFrontArmLength = Math.Sqrt(Math.Pow(gdSloperArmTopLength, 2) - Math.Pow(dAvFrontBackLength, 2))
            dSecondBackFrontArmLength = Math.Sqrt(Math.Pow(gdSloperArmBottomLength, 2) - Math.Pow(dAvFrontBackLength, 2))

            ' This is the sum of both halves, the full bicep width (about 12.101 in the example).
            ' If it exceeds the bicep measurement, the cap width becomes Bicep - 0.125; otherwise
            ' it is the sum less 0.25. Half of that result gives the two half-distance values.
            dAverageFrontBackCap = (dFirstBackFrontArmLength + dSecondBackFrontArmLength)

            If dAverageFrontBackCap > udtMeas.Bicep Then
                dCapHalfBicep = udtMeas.Bicep - 0.125
            Else
                dCapHalfBicep = dAverageFrontBackCap - 0.25
            End If
            dFrontBackBustPointDistance = dCapHalfBicep / 2.0
            dHalfBicepLineHalfDistance = dCapHalfBicep / 2.0
            dSleeveSLopBicepLineFullness = udtShell.SleeveLength
            ' This works out to (front width - back width)/2, about -0.7025 in the example; the
            ' wrist is centred on it further down. dWristPoint is half the sleeve length plus 1.
            dDistanceRev = -(dFirstBackFrontArmLength - (dAverageFrontBackCap / 2.0))
            dWristPoint = (dSleeveSLopBicepLineFullness / 2) + 1
            WristHem = (udtShell.SleeveHem / 2)

            dpP0.X = -(dFirstBackFrontArmLength - (dFirstBackFrontArmLength / 8))
            dpP0.Y = dSleeveSLopBicepLineFullness
            dpP1.X = -(dAverageFrontBackCap / 8)
            dpP1.Y = ShoulderLengthSl
            Distance = (dFirstBackFrontArmLength / 8)

            Locate(dpP0, dpP1, Distance, PointD0)


            'lsine Back
            Dim lpArmscyeSPoint1 As New Point2d
            Dim lpArmscyeEPoint1 As New Point2d
            Dim lpArmscyeLine1SPoint As New Point2d
            Dim lpArmscyeLine1EPoint As New Point2d


            lpArmscyeSPoint1.X = -(dFirstBackFrontArmLength - (dFirstBackFrontArmLength / 2))
            lpArmscyeSPoint1.Y = dSleeveSLopBicepLineFullness
            lpArmscyeEPoint1.X = -(dCapHalfBicep / 4)
            lpArmscyeEPoint1.Y = dWristPoint
            lpArmscyeLine1EPoint.X = -(dAverageFrontBackCap / 8)
            lpArmscyeLine1EPoint.Y = ShoulderLengthSl
            lpArmscyeLine1SPoint.X = -(dFirstBackFrontArmLength - (dFirstBackFrontArmLength / 8))
            lpArmscyeLine1SPoint.Y = dSleeveSLopBicepLineFullness

            FindInt(lpArmscyeSPoint1, lpArmscyeEPoint1, lpArmscyeLine1EPoint, lpArmscyeLine1SPoint, PointD00)
            Locate(PointD00, lpArmscyeSPoint1, -0.25, PointD00)

            ' PointBack uses the same back guide taken from its cap-top end, with one eighth of
            ' the full bicep width as the distance; the upper back arc ends here.
            dpP0.X = -(dAverageFrontBackCap / 8)
            dpP0.Y = ShoulderLengthSl
            dpP1.X = -(dFirstBackFrontArmLength - (dFirstBackFrontArmLength / 8))
            dpP1.Y = dSleeveSLopBicepLineFullness


            Distance = (dAverageFrontBackCap / 8)
            Locate(dpP0, dpP1, Distance, PointBack)


            'Bust points
            Dim lpFrontBustPoint As New Point2d

            ' The front mirrors the back at positive X, with the guide's bicep end 3/4 of the
            ' front width out. lpFrontBustPoint is located from that end using a quarter of the
            ' front width, and PointFront from the cap-top end.
            dpP0.X = (dSecondBackFrontArmLength / 2) + (dSecondBackFrontArmLength / 4)
            dpP0.Y = dSleeveSLopBicepLineFullness
            dpP1.X = (dAverageFrontBackCap / 8)
            dpP1.Y = ShoulderLengthSl
            Distance = (dSecondBackFrontArmLength / 4)
            Locate(dpP0, dpP1, Distance, lpFrontBustPoint)


            'front armscye
            dpP0.X = (dAverageFrontBackCap / 8)
            dpP0.Y = ShoulderLengthSl
            dpP1.X = (dSecondBackFrontArmLength / 2) + (dSecondBackFrontArmLength / 4)
            dpP1.Y = dSleeveSLopBicepLineFullness
            Distance = (dAverageFrontBackCap / 8)
            Locate(dpP0, dpP1, Distance, PointFront)

            'back armscye
            lpBackBicepPt.X = -dFirstBackFrontArmLength
            lpBackBicepPt.Y = dSleeveSLopBicepLineFullness
            'cap
            lpBackCapPt.X = -dHalfBicepLineHalfDistance
            lpBackCapPt.Y = dWristPoint
            'Points shoulder line
            lpFrontBicepPt.X = dSecondBackFrontArmLength
            lpFrontBicepPt.Y = dSleeveSLopBicepLineFullness
            lpFrontCapPt.X = dFrontBackBustPointDistance
            lpFrontCapPt.Y = dWristPoint
            'Draw the back armscye
            'Start bottom
            dpP1.X = lpBackBicepPt.X + 0.25
            dpP1.Y = lpBackBicepPt.Y
            AddArcBP(lpBackBicepPt, dpP1, PointD0)
            AddLineBP(PointD0, PointBack)
            'Then draw the back curve
            dpP0.X = (0)
            dpP0.Y = ShoulderLengthSl
            dpP1.X = -0.25
            dpP1.Y = ShoulderLengthSl
            AddArcBP(dpP0, dpP1, PointBack)
            'front
            dpP0.X = (0)
            dpP0.Y = ShoulderLengthSl
            dpP1.X = (0.25)
            dpP1.Y = ShoulderLengthSl
            AddArcBP(dpP0, dpP1, PointFront)
            AddLineBP(lpFrontBustPoint, PointFront)

            'Draw the front curve
            dpP1.X = lpFrontBicepPt.X - 0.25
            dpP1.Y = lpFrontBicepPt.Y
            AddArcBP(lpFrontBustPoint, dpP1, lpFrontBicepPt)


            'Sleeve side seam front and back
            dDistanceRev = -(dFirstBackFrontArmLength - (dAverageFrontBackCap / 2))
            lptSPoint.X = dDistanceRev - WristHem
            lptSPoint.Y = 0
            lptEPoint.X = dDistanceRev + WristHem
            lptEPoint.Y = 0


            Locate(lpBackBicepPt, lptSPoint, udtShell.SleeveLength, lptSPoint)
            Locate(lpFrontBicepPt, lptEPoint, udtShell.SleeveLength, lptEPoint)

            lptEPoint.Y = lptSPoint.Y

            AddLineBP(lpBackBicepPt, lptSPoint)
            AddLineBP(lpFrontBicepPt, lptEPoint)
            AddLineBP(lptSPoint, lptEPoint)

            ' Moves layer 199 so the cap top goes from (0, ShoulderLengthSl) to (0,
            ' gdSleeveSloperYOffset).
            dpP0.X = 0
            dpP0.Y = ShoulderLengthSl
            dpP1.X = 0
            dpP1.Y = gdSleeveSloperYOffset
            MoveSelectedPiece(199, dpP0, dpP1)

        Catch ex As Exception
            Dim sCurrentProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentProc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the front skirt on layer 197, separates it, and then calls SkirtSloperBack. The
    ''' dimension routine chosen here receives both the front and the back waist, side, hip and dart
    ''' variables.
    ''' </summary>
    Friend Sub SkirtSloperFront()

        Try

            gActiveCAD.SetLayer(-1, 197)
            gActiveCAD.SetColor(-1, colSloper)

            ' Skirt and Kameez use GetSkirtSloperDimensions; every other garment type uses
            ' GetDressSkirtSloperDimensions.
            Select Case giGarmentType
                Case GarmentTemplate.eGarmentType.Skirt, GarmentTemplate.eGarmentType.Kameez
                    GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                Case Else
                    GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            End Select

            ' Only one, two or three front darts are drawn; any other count leaves the front
            ' without darts.
            If udtShell.NumFWaistDarts = 1 Then
                DrawSloperOneFrontSkirtDarts()
            ElseIf udtShell.NumFWaistDarts = 2 Then
                DrawSloperTwoFrontSkirtDarts()
            ElseIf udtShell.NumFWaistDarts = 3 Then
                DrawSloperThreeFrontSkirtDarts()
            End If

            ' Here Y = 0 is the hem. Centre front rises to CfWaistPt, and the hip line crosses at
            ' FSideHip.Y. The side curves from side waist to side hip through a point 0.25 above
            ' the hip, then drops straight to the hem, which closes back to centre front.
            dpP0.X = 0.0
            dpP0.Y = 0.0
            AddLineBP(dpP0, CfWaistPt)

            dpP0.X = 0.0
            dpP0.Y = FSideHip.Y
            AddLineBP(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = 0.0
            AddLineBP(FSideHip, dpP1)

            dpP0.X = FSideHip.X
            dpP0.Y = 0.0
            dpP1.X = 0.0
            dpP1.Y = 0.0
            AddLineBP(dpP0, dpP1)

            ' The vertical offset given to SeparatePieces is usually -CfWaistPt.Y. Skirt, Kameez,
            ' the Lehenga Skirt style, and Pants or OverallsSkirt in FT_FINOPEN or FT_BKOPEN
            ' length use the setting FinLength minus the shell FinLength instead. Both Lehnga
            ' length branches use the same offset.
            Select Case giGarmentType
                Case GarmentTemplate.eGarmentType.Pants, GarmentTemplate.eGarmentType.OverallsSkirt
                    Select Case udtStyle.ULength
                        Case UPantsStyles.eLength.Shorts
                            dpP0.X = 0.0
                            dpP0.Y = -(CfWaistPt.Y)
                            SeparatePieces(197, dpP0)
                        Case UPantsStyles.eLength.FT_FINOPEN, UPantsStyles.eLength.FT_BKOPEN
                            dpP0.X = 0.0
                            dpP0.Y = (udtSetting.FinLength) - (udtShell.FinLength)
                            SeparatePieces(197, dpP0)
                        Case Else
                            dpP0.X = 0.0
                            dpP0.Y = -(CfWaistPt.Y)
                            SeparatePieces(197, dpP0)
                    End Select
                Case GarmentTemplate.eGarmentType.Lehnga
                    If udtStyleText.UStyle = "Lehenga Skirt" Then
                        dpP0.X = 0.0
                        dpP0.Y = (udtSetting.FinLength) - (udtShell.FinLength)
                        SeparatePieces(197, dpP0)
                    Else

                        Select Case udtStyle.ULength
                            Case UPantsStyles.eLength.Shorts
                                dpP0.X = 0.0
                                dpP0.Y = -(CfWaistPt.Y)
                                SeparatePieces(197, dpP0)
                            Case Else        'all other lengths
                                dpP0.X = 0.0
                                dpP0.Y = -(CfWaistPt.Y)
                                SeparatePieces(197, dpP0)
                        End Select
                    End If
                Case GarmentTemplate.eGarmentType.Skirt, GarmentTemplate.eGarmentType.Kameez
                    dpP0.X = 0.0
                    dpP0.Y = (udtSetting.FinLength) - (udtShell.FinLength)
                    SeparatePieces(197, dpP0)
                Case Else
                    dpP0.X = 0.0
                    dpP0.Y = -(CfWaistPt.Y)
                    SeparatePieces(197, dpP0)
            End Select

            ' The back skirt is drawn only after the front has been drawn and separated; an
            ' exception before this line skips it.
            SkirtSloperBack()

        Catch ex As Exception
            Dim sCurrentProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentProc, ex)
        End Try

    End Sub
End Module
