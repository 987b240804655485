Option Strict Off
Option Explicit On
Partial Module modSheathSkirts


    ''
    'Front Plain Princess Panel Skirt 'Side & Center Back (CAD file 4/21/06)
    '[Description: [).  (164a- FARR3).cdr]   BETA 4/21/06
    '[Description: |  ).          (164bFARR3).cdr]
    Friend Sub SheathPrincessPanelFlaredSkirtBack(ByVal BUDartPoint As Point2d, ByVal SideBUDartPoint As Point2d, ByVal WaistLeftDart As Point2d, ByVal WaistRightDart As Point2d, ByVal SideWaistRightDart As Point2d, ByVal SideWaistLeftDart As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

        'Side seam of princess panel
        Dim bLine1Pt1 As Point2d 'Left Line Point1 
        Dim bLine1Pt2 As Point2d 'Left Line Point2 
        Dim cLine1Pt3 As Point2d 'Center Back Line Point1 
        Dim REALLENGTH As Double 'Length of the side back hemline
        Dim CENTERLENGTH As Double 'Length of the center back hemline
        Dim sLine1Pt2 As Point2d 'Pleat finish mark
        Dim sLine1Pt3 As Point2d 'Side Back Line Point1 

        'Calculate garment length
        BackFinLength = -udtSetting.FinLength

        'Set back dart points
        BLDartPoint.X = BUDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        SideBLDartPoint.X = SideBUDartPoint.X
        SideBLDartPoint.Y = -udtSetting.LBDartLength
        ' With gdBodyWidth 10 and BHip 9, the hip side point lands at X -1.
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        ' Drawing runs in three passes, each on the layer picked just before it: side back panel,
        ' center back panel, then center back. Each pass ends with a hemline whose length is kept
        ' for gdBHemline.
        Call GetLayer(iLayerNum, colLayerColor, 6) 'Get the current layer number

        'Calculate garment lengths
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem) 'Calculate back hemline

        SideBackHem.X = SideBLDartPoint.X
        SideBackHem.Y = BackFinLength  'Locate flare of hemline

        'Store usable points
        sLine1Pt3.X = SideBUDartPoint.X
        sLine1Pt3.Y = BSideHem.Y

        'Find intersection of princess panel and white flare panel

        If udtSetting.FlareDepth = 0 Then 'put the dart point
            bLine1Pt2.X = SideBLDartPoint.X
            bLine1Pt2.Y = SideBLDartPoint.Y
            bLine1Pt1.X = BSideWaist.X
            bLine1Pt1.Y = BSideWaist.Y
            'Set test point for angle
            dpP1.X = BSideWaist.X
            dpP1.Y = SideBackHem.Y
            ' The flare is set by a short side of HemFlare / 5, so HemFlare 2.5 gives 0.5. The
            ' side leg turns by dAngle and the center leg by -dAngle, so the two legs of a panel
            ' spread apart.
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 5) 'Calculate short side for addtional flare
            Select Case giGarmentType 'Type of garment
                ' Garment type 3 draws no dart leg here. Only the dart point marking follows.
                Case 3

                Case Else
                    'Draw side dart point
                    Call AddLineBP(SideWaistRightDart, SideBLDartPoint)

            End Select

            'Draw dart point
            Call FilledCircleMarking(SideBLDartPoint)

            'Draw hemline
            LegLength = LINELENGTH(BSideHem, BSideWaist) 'Set the starting leg length
            Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem) 'Calculate side back leg
            ' Turning the leg moves its end off the hem level. Resetting Y to CbHem.Y puts every
            ' panel hem end on the center back hem level, and the same reset follows each LinePt
            ' below.
            BSideHem.Y = CbHem.Y
            ' Equal Y means the hem sits at waist level, so no side seam is drawn.
            If BSideWaist.Y = BSideHem.Y Then
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If
            LegLength = LINELENGTH(bLine1Pt2, sLine1Pt3) 'Jump over previous line
            Call LinePt(bLine1Pt2, sLine1Pt3, LegLength, -dAngle, sLine1Pt3) 'Calculate center back leg
            sLine1Pt3.Y = CbHem.Y
            Call AddLineBP(bLine1Pt2, sLine1Pt3)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then

            bLine1Pt2.X = SideBLDartPoint.X
            bLine1Pt2.Y = SideBLDartPoint.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + POINTTWOFIVE

            ' For FlareDepth between 0 and HipDepth, the flare starts on the waist-to-hip curve,
            ' FlareDepth along it. The curve is drawn only down to that point.
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, bLine1Pt1)
            dpP1.X = bLine1Pt1.X
            dpP1.Y = bLine1Pt1.Y + POINTTWOFIVE

            Call AddArcBP(BSideWaist, dpP1, bLine1Pt1)


            'Draw hemline
            dpP1.X = bLine1Pt1.X
            dpP1.Y = sLine1Pt3.Y
            dAngle = INCHtoRAD(bLine1Pt1, dpP1, udtSetting.HemFlare / 5) 'Calculate short side for addtional flare

            'Draw garment body sides
            LegLength = LINELENGTH(bLine1Pt1, dpP1) 'Set the start leg length
            Call LinePt(bLine1Pt1, dpP1, LegLength, dAngle, BSideHem) 'Calculate side back leg
            BSideHem.Y = CbHem.Y
            Call AddLineBP(bLine1Pt1, BSideHem)

            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then

                bLine1Pt2.X = SideBLDartPoint.X
                bLine1Pt2.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(bLine1Pt2, sLine1Pt3) 'Jump over previous line
                Call LinePt(bLine1Pt2, sLine1Pt3, LegLength, -dAngle, sLine1Pt3) 'Calculate center back leg
                Select Case giGarmentType 'Type of garment
                    Case 3

                    Case Else
                        'Draw hemside
                        Call AddLineBP(SideWaistRightDart, SideBLDartPoint)

                End Select

                sLine1Pt3.Y = CbHem.Y
                Call AddLineBP(bLine1Pt2, sLine1Pt3)
                Call FilledCircleMarking(SideBLDartPoint)
            Else
                bLine1Pt2.X = SideBLDartPoint.X
                bLine1Pt2.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(bLine1Pt2, sLine1Pt3) 'Jump over previous line
                Call LinePt(bLine1Pt2, sLine1Pt3, LegLength, -dAngle, sLine1Pt3) 'Calculate center back leg
                Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                sLine1Pt3.Y = CbHem.Y
                Call AddLineBP(bLine1Pt2, sLine1Pt3)
                Call FilledCircleMarking(SideBLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            'TOP TAPER
            bLine1Pt2.X = SideBLDartPoint.X
            ' Here FlareDepth equals HipDepth, so the flare starts at the hip point and the whole
            ' waist-to-hip curve is drawn.
            bLine1Pt2.Y = -udtSetting.LBDartLength
            bLine1Pt1.X = BSideHip.X
            bLine1Pt1.Y = BSideHip.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + POINTTWOFIVE
            Call AddArcBP(BSideWaist, dpP1, BSideHip)

            'Draw hemline
            dpP1.X = bLine1Pt1.X
            dpP1.Y = sLine1Pt3.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 5)  'Calculate short side for addtional flare

            'Draw garment body sides
            LegLength = LINELENGTH(bLine1Pt1, dpP1) 'Set the start leg length
            Call LinePt(bLine1Pt1, dpP1, LegLength, dAngle, BSideHem) 'Calculate side back leg

            BSideHem.Y = CbHem.Y 'Bring hemline down from CenterBack
            Call AddLineBP(BSideHip, BSideHem)

            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                bLine1Pt2.Y = BSideHip.Y
                LegLength = LINELENGTH(bLine1Pt2, sLine1Pt3) 'Jump over previous line
                Call LinePt(bLine1Pt2, sLine1Pt3, LegLength, -dAngle, sLine1Pt3) 'Calculate center back leg

                sLine1Pt3.Y = BSideHem.Y 'Bring hemline down from CB
                Select Case giGarmentType 'Type of garment
                    Case 3

                    Case Else
                        'Draw hemside
                        Call AddLineBP(SideWaistRightDart, SideBLDartPoint)

                End Select

                Call AddLineBP(SideBLDartPoint, bLine1Pt2) 'Draw CenterBack hip line

                sLine1Pt3.Y = CbHem.Y
                Call AddLineBP(bLine1Pt2, sLine1Pt3) 'Draw CenterBack hip line
                Call FilledCircleMarking(SideBLDartPoint)
            Else
                bLine1Pt2.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(bLine1Pt2, sLine1Pt3) 'Jump over previous line
                Call LinePt(bLine1Pt2, sLine1Pt3, LegLength, -dAngle, sLine1Pt3) 'Calculate center back leg
                sLine1Pt3.Y = BSideHem.Y
                Select Case giGarmentType 'Type of garment
                    Case 3

                    Case Else
                        'Draw hemside
                        Call AddLineBP(SideWaistRightDart, SideBLDartPoint)

                End Select
                Call AddLineBP(bLine1Pt2, sLine1Pt3)
                Call FilledCircleMarking(SideBLDartPoint)
            End If

        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then

            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + POINTTWOFIVE
            Call AddArcBP(BSideWaist, dpP1, BSideHip)

            ' Past the hip, a straight segment runs down from the hip before the flare begins.
            ' With HipDepth 8 and FlareDepth 11, the flare starts 3 along toward BSideHem.
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, bLine1Pt1)
            Call AddLineBP(BSideHip, bLine1Pt1)


            'Draw hemline
            dpP1.X = bLine1Pt1.X
            dpP1.Y = sLine1Pt3.Y
            dAngle = INCHtoRAD(bLine1Pt1, dpP1, udtSetting.HemFlare / 5)  'Calculate short side for addtional flare

            'Draw garment body sides
            LegLength = LINELENGTH(bLine1Pt1, dpP1) 'Set the start leg length
            Call LinePt(bLine1Pt1, dpP1, LegLength, dAngle, BSideHem) 'Calculate side back leg
            BSideHem.Y = CbHem.Y 'Bring hemline down from CenterBack
            Call AddLineBP(bLine1Pt1, BSideHem)
            Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
            Call FilledCircleMarking(SideBLDartPoint)

            'Draw side back line
            bLine1Pt2.X = SideBLDartPoint.X
            bLine1Pt2.Y = bLine1Pt1.Y
            Call AddLineBP(SideBLDartPoint, bLine1Pt2)
            LegLength = LINELENGTH(bLine1Pt2, sLine1Pt3) 'Jump over previous line
            Call LinePt(bLine1Pt2, sLine1Pt3, LegLength, -dAngle, sLine1Pt3) 'Calculate center back leg
            sLine1Pt3.Y = BSideHem.Y 'Bring hemline down from CB
            Call AddLineBP(bLine1Pt2, sLine1Pt3)
        End If

        'Set new points for notch marking
        sLine1Pt2.X = bLine1Pt2.X
        ' Copy bLine1Pt2 now, before the center back pass reassigns it. The seam allowance call
        ' receives this copy as the pleat finish mark.
        sLine1Pt2.Y = bLine1Pt2.Y 'Pleat finish mark

        'Draw side back hemline
        DrawHemline(BSideHem, sLine1Pt3)

        REALLENGTH = LINELENGTH(BSideHem, sLine1Pt3)

        ' Each GetLayer call picks the layer for the lines drawn after it. Moving a drawing call
        ' across one of these calls changes its layer.
        Call GetLayer(iLayerNum, colLayerColor, 8) 'Get the current layer number

        SideBackHem.X = BLDartPoint.X
        SideBackHem.Y = BackFinLength  'Locate flare of hemline

        'Store usable points
        cLine1Pt3.X = SideBUDartPoint.X
        cLine1Pt3.Y = BSideHem.Y

        'Find intersection of princess panel and white flare panel

        If udtSetting.FlareDepth = 0 Then 'put the dart point
            bLine1Pt2.X = BLDartPoint.X
            bLine1Pt2.Y = BLDartPoint.Y
            bLine1Pt1.X = SideBLDartPoint.X
            bLine1Pt1.Y = SideBLDartPoint.Y
            'Set test point for angle
            dpP1.X = SideBLDartPoint.X
            dpP1.Y = cLine1Pt3.Y
            dAngle = INCHtoRAD(SideBLDartPoint, dpP1, udtSetting.HemFlare / 5) 'Calculate short side for addtional flare
            Select Case giGarmentType 'Type of garment
                Case 3

                Case Else
                    'Draw dart point
                    Call AddLineBP(WaistRightDart, BLDartPoint)

            End Select
            Select Case giGarmentType 'Type of garment
                Case 3

                Case Else
                    'Draw side dart point
                    Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)

            End Select
            Call FilledCircleMarking(BLDartPoint)
            Call FilledCircleMarking(SideBLDartPoint)

            'Draw hemline
            LegLength = LINELENGTH(cLine1Pt3, SideBLDartPoint) 'Set the starting leg length
            Call LinePt(SideBLDartPoint, cLine1Pt3, LegLength, dAngle, cLine1Pt3) 'Calculate side back leg
            cLine1Pt3.Y = CbHem.Y
            Call AddLineBP(SideBLDartPoint, cLine1Pt3)
            LegLength = LINELENGTH(bLine1Pt2, SideBackHem) 'Jump over previous line
            Call LinePt(bLine1Pt2, SideBackHem, LegLength, -dAngle, SideBackHem) 'Calculate center back leg
            SideBackHem.Y = cLine1Pt3.Y
            Call AddLineBP(bLine1Pt2, SideBackHem)

        ElseIf udtSetting.FlareDepth >= udtSetting.LBDartLength Then

            bLine1Pt2.X = SideBLDartPoint.X
            ' bLine1Pt1 still holds the flare start left by the side panel pass. The next line
            ' resets it, so these two assignments must stay in this order.
            bLine1Pt2.Y = bLine1Pt1.Y
            bLine1Pt1.X = SideBLDartPoint.X
            bLine1Pt1.Y = -udtSetting.FlareDepth
            Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)
            Call AddLineBP(SideBLDartPoint, bLine1Pt2)

            LegLength = LINELENGTH(bLine1Pt2, cLine1Pt3) 'Set the starting leg length
            ' dAngle is recomputed only in the FlareDepth = 0 branch of this pass. Here and in the
            ' Else branch, the angle from the side panel pass is reused.
            Call LinePt(bLine1Pt2, cLine1Pt3, LegLength, dAngle, cLine1Pt3) 'Calculate side back leg
            cLine1Pt3.Y = CbHem.Y
            Call AddLineBP(bLine1Pt2, cLine1Pt3)
            bLine1Pt2.X = BLDartPoint.X
            ' bLine1Pt1.Y is now -FlareDepth, so the center leg starts at the flare depth.
            bLine1Pt2.Y = bLine1Pt1.Y

            LegLength = LINELENGTH(bLine1Pt2, SideBackHem) 'Jump over previous line
            Call LinePt(bLine1Pt2, SideBackHem, LegLength, -dAngle, SideBackHem) 'Calculate center back leg
            SideBackHem.Y = cLine1Pt3.Y

            Select Case giGarmentType 'Type of garment
                Case 3

                Case Else
                    'Draw dart point
                    Call AddLineBP(WaistRightDart, BLDartPoint)

            End Select

            Call AddLineBP(BLDartPoint, bLine1Pt2)
            Call AddLineBP(bLine1Pt2, SideBackHem)
            Call FilledRectangleMarking(BLDartPoint)
            Call FilledRectangleMarking(SideBLDartPoint)
        Else
            bLine1Pt2.X = SideBLDartPoint.X
            bLine1Pt2.Y = SideBLDartPoint.Y
            bLine1Pt1.X = SideBLDartPoint.X
            bLine1Pt1.Y = SideBLDartPoint.Y
            Call AddLineBP(SideWaistRightDart, SideBLDartPoint)

            LegLength = LINELENGTH(bLine1Pt2, cLine1Pt3) 'Jump over previous line
            Call LinePt(bLine1Pt2, cLine1Pt3, LegLength, dAngle, cLine1Pt3) 'Calculate center back leg
            cLine1Pt3.Y = CbHem.Y
            Call AddLineBP(bLine1Pt2, cLine1Pt3)



            bLine1Pt2.X = BLDartPoint.X
            bLine1Pt2.Y = BLDartPoint.Y
            Call AddLineBP(BLDartPoint, WaistLeftDart)


            Call AddLineBP(BLDartPoint, bLine1Pt2)

            LegLength = LINELENGTH(bLine1Pt2, SideBackHem) 'Jump over previous line
            Call LinePt(bLine1Pt2, SideBackHem, LegLength, -dAngle, SideBackHem) 'Calculate center back leg
            SideBackHem.Y = cLine1Pt3.Y

            Call AddLineBP(bLine1Pt2, SideBackHem)

            Call FilledRectangleMarking(BLDartPoint)
            Call FilledRectangleMarking(SideBLDartPoint)
        End If

        'Add hemline
        DrawHemline(cLine1Pt3, SideBackHem)

        'Calculate length of hemline
        CENTERLENGTH = LINELENGTH(cLine1Pt3, SideBackHem)

        Call GetLayer(iLayerNum, colLayerColor, 2) 'Get the current layer number

        'If the dart lenght is not enough, we have to draw from the 2nd
        'picking up point instead of the ULDartPoint1
        If udtSetting.FlareDepth = 0 Then ' put at the 1st
            Select Case giGarmentType 'Type of garment
                Case 3

                Case Else
                    'Draw center back dart point
                    Call AddLineBP(WaistLeftDart, BLDartPoint)

            End Select

            Call FilledCircleMarking(BLDartPoint)
            'Find intersection of hem and center
            BCenterHem.X = BLDartPoint.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(BLDartPoint, BCenterHem) 'Set the leg length
            Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem) 'Calculate side back leg
            BCenterHem.Y = CbHem.Y
            Call AddLineBP(BLDartPoint, BCenterHem)

            'Flare depth is less than the secondary square Dart
        ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
            Call AddLineBP(WaistLeftDart, BLDartPoint)
            'Draw Dart poin
            Call FilledCircleMarking(BLDartPoint)

            'Find intersection of hem and center
            BCenterHem.X = BLDartPoint.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(BLDartPoint, BCenterHem) 'Set the leg length
            Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem) 'Calculate side back leg
            BCenterHem.Y = CbHem.Y
            Call AddLineBP(BLDartPoint, BCenterHem)
        Else
            Call AddLineBP(WaistLeftDart, BLDartPoint)
            'Draw Dart poin
            Call FilledCircleMarking(BLDartPoint)

            'Draw flare hemline
            bLine1Pt2.X = BLDartPoint.X

            Call AddLineBP(BLDartPoint, bLine1Pt2)
            'Find intersection of hem and center
            BCenterHem.X = bLine1Pt2.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(bLine1Pt2, BCenterHem) 'Set the leg length
            Call LinePt(bLine1Pt2, BCenterHem, LegLength, dAngle, BCenterHem) 'Calculate side back leg
            BCenterHem.Y = CbHem.Y
            Call AddLineBP(bLine1Pt2, BCenterHem)

        End If

        'Draw center back hemline
        Call DrawHemline(CbHem, BCenterHem)

        'Calculate length of hemline
        gdBHemline = LINELENGTH(CbHem, BCenterHem) + REALLENGTH + CENTERLENGTH + gdBHemlineExt ' modTransforms

        ' ""---------- Seam Allowance Topstitch * Waist/Back Cutline ----------
        If udtSetting.SeamAll > 0 Then   'IF Seam allowance is requested .. draw this information for hem and/or waist
            Call DrawFlaredPrincessPanelBackHemline(CbHem, BLDartPoint, BLDartPoint, bLine1Pt1, sLine1Pt2, BCenterHem, SideBackHem, BSideHem, cLine1Pt3, sLine1Pt3, BackFinLength)
        End If

    End Sub

    ''' <summary>
    ''' The FSideWaist and FHip parameters hide module fields of the same names, so inside this
    ''' routine those names refer to the parameters.
    ''' </summary>
    Friend Sub SheathFrenchDartSkirtFront(ByVal FSideWaist As Point2d, ByVal FHip As Double)
        'Princess Skirt Front
        Call GetLayer(iLayerNum, colLayerColor, 1) 'Get the current layer number

        'Gored Front
        If udtStyle.WaistFit = 2 Then
            'Set points for front flare
            If udtStyle.ULength = 3 Then  'Flare from Hip up
                ' Only garment type 3, with WaistFit 2 and ULength 3, takes its side X from
                ' gdpFSideWaist.
                If giGarmentType = 3 Then
                    FSideWaist.X = gdpFSideWaist.X
                    FSideHip.X = gdpFSideWaist.X
                End If
            Else
                'Set Side sheath hip points
                FSideHip.X = FSideWaist.X
            End If
            ' FSideHip is assigned only under WaistFit 2. Otherwise it keeps the value last stored
            ' in the module field, and the hemline call below reads that value.
            FSideHip.Y = -udtSetting.HipDepth
        End If

        'Draw waist and hip points on trueform skirt pattern
        If giGarmentType = 1 Then
            ' For garment type 1, the waist and hip markings start at X 0, with the last argument
            ' 2 to the left of it.
            dpP0.X = 0
            dpP0.Y = 0
            gsPieceName = "Waist Line"
            Call DrawSloperMarkings(dpP0, FSideWaist, dpP0.X - 2)

            dpP0.X = 0
            dpP0.Y = FSideHip.Y
            gsPieceName = "Hip Line"
            Call DrawSloperMarkings(dpP0, FSideHip, dpP0.X - 2)
        End If

        'Calculate garment lengths
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)   'Calculate front hemline

        'Draw side hemline
        If FSideHem.Y >= -udtSetting.LFDartLength Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)  'Calculate side hemline
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y = FSideHem.Y Then
                    Else
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                Else
                    ' Within 0.1 in X the seam is taken as straight and drawn as a line instead of
                    ' an arc.
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If FSideWaist.Y = FSideHem.Y Then
                        Else
                            Call AddLineBP(FSideWaist, FSideHem)
                        End If
                    Else
                        dpP1.X = FSideHem.X
                        ' dpP1 sits POINTTWOFIVE above the end point and is the extra point
                        ' AddArcBP takes between the two ends.
                        dpP1.Y = FSideHem.Y + POINTTWOFIVE
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y = FSideHem.Y Then
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            End If
        ElseIf FSideHem.Y = -udtSetting.HipDepth Then  'Hemline is at hip
            FSideHem.Y = FSideHip.Y
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y = FSideHem.Y Then
                    Else
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If FSideWaist.Y = FSideHem.Y Then
                        Else
                            Call AddLineBP(FSideWaist, FSideHem)
                        End If
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + POINTTWOFIVE
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y = FSideHem.Y Then
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            End If
        ElseIf FSideHem.Y > -udtSetting.HipDepth Then  'Hemline is below hip
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)  'Calculate side hemline
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y = FSideHem.Y Then
                    Else
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If FSideWaist.Y = FSideHem.Y Then
                        Else
                            Call AddLineBP(FSideWaist, FSideHem)
                        End If
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + POINTTWOFIVE
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y = FSideHem.Y Then
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If
            End If
        Else  'Hemline is higher (less) than the hip line
            ' This branch is reached when FSideHem.Y is below -HipDepth. It draws the waist-to-hip
            ' seam, then a straight line from hip to hem.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + POINTTWOFIVE
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHip.X Then
                    Call AddLineBP(FSideWaist, FSideHip)
                Else
                    If Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHip)
                    Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHip)
            End If
            Call AddLineBP(FSideHip, FSideHem)
        End If

        'Create hemline cutting line for front centerline skirt pattern
        Call SkirtFrontHemShapes(CfHem, FSideHem)

        If udtMeas.SeatedFigure = True And udtStyle.ULength <> 4 Then
            ' A crotch tuck needs FinLength over HipDepth + 4, so HipDepth 8 needs more than 12.
            ' ULength 4 never gets one.
            If udtSetting.FinLength > udtSetting.HipDepth + 4 Then
                dpP0.X = 0
                dpP0.Y = FSideHip.Y
                Call DrawSkirtCrotchTuck(dpP0, FSideHip)
            End If
        End If

        If udtStyle.FKickPleat = True Then
            Call DrawFrontKickPleat(CfHem.Y)
        End If

    End Sub

    ''
    'Princess Skirt Pleated   {Description: [Description: (1341731388).cdr]}
    Friend Sub SheathActionPleatStraightSkirtBack(ByVal MidBSideWaist As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)
        ' Draws the back side seam, any pleat fold line and the vent markings, then hands the hem
        ' points to SkirtBackActionPleatHemShapes.
        Dim BSideHem1 As Point2d 'Temporary point for calculations
        'Box Pleat skirt

        'Set points for back gripper pleat
        If udtStyle.WaistFit = 2 Then   'Gored
            ' Gored backs keep the side seam vertical, with hip and hem sharing the waist X.
            ' BSideHem.Y starts at 0 before the hemline call.
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X
            BSideHem.Y = 0
        Else
            ' This branch leaves BSideHem as the module field last held it when it is passed to
            ' CalcBackSkirtHemline.
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If

        'Calculate garment lengths
        Call CalcBackSkirtHemline(BSideHem1, BSideHip, BSideHem)   'Calculate back hemline
        'Calculate pleat points
        PleatSidePt.X = BSideHem.X
        ' Y grows upward, so adding KickPleatHeight puts the pleat finish above the hem. A hem at
        ' -24 with height 7 gives -17.
        PleatSidePt.Y = BSideHem.Y + udtSetting.KickPleatHeight   'Set pleat finish height

        BCenterHem.X = MidBSideWaist.X
        ' The center hem level comes from BSideHem1, not from BSideHem.
        BCenterHem.Y = BSideHem1.Y   '2/18/2008 Mod

        Call GetLayer(iLayerNum, colLayerColor, 8) 'Get the current layer number
        'SKIRT SIDE SEAMS
        'Draw side hemline
        Select Case udtStyle.WaistFit
            ' WaistFit values other than 1, 2 and 3 draw no side seam.
            Case 1, 3   'Semi/Relaxed
                If BSideHem.Y >= -udtSetting.LBDartLength Then
                    Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)  'Calculate side hemline
                    If BSideWaist.X > BSideHem.X Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            Call AddLineBP(BSideWaist, BSideHip)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + POINTTWOFIVE
                            Call AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    End If
                ElseIf BSideHem.Y = -udtSetting.HipDepth Then  'Hemline is at hip
                    If BSideWaist.X > BSideHem.X Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            Call AddLineBP(BSideWaist, BSideHip)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + POINTTWOFIVE
                            Call AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    End If
                ElseIf BSideHem.Y > -udtSetting.HipDepth Then  'Hemline is below hip
                    Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)  'Calculate side hemline
                    If BSideWaist.X > BSideHem.X Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            Call AddLineBP(BSideWaist, BSideHip)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + POINTTWOFIVE
                            Call AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    End If
                Else  'Hemline is higher (less) than the hip line
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + POINTTWOFIVE
                    If BSideWaist.X > dpP1.X Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        Call AddArcBP(BSideWaist, dpP1, BSideHip)
                    End If

                    'Draw notch at hip
                    dpP1.X = BSideHip.X - POINTTWOFIVE
                    dpP1.Y = BSideHip.Y
                    Call DrawNotch(BSideHip, dpP1)

                    ' With a box pleat, the seam below the hip stops at the pleat finish point
                    ' instead of the hem.
                    If udtStyle.SsBoxPleat = True Then
                        'Draw Fold Line at hip for group pleat on back body sides
                        Call AddLineBP(BSideHip, PleatSidePt)
                    Else
                        Call AddLineBP(BSideHip, BSideHem)
                    End If
                End If
            Case 2  'Gored
                If udtStyle.SsBoxPleat = True Then
                    'Draw Fold Line at hip for group pleat on back body sides
                    Call AddLineBP(BSideWaist, PleatSidePt)
                Else
                    If BSideWaist.Y = BSideHem.Y Then
                    Else
                        Call AddLineBP(BSideWaist, BSideHem)
                    End If
                End If
        End Select

        ' This is an exact match on the style name. A name spelled or cased differently skips the
        ' vent markings.
        If udtStyleText.UStyle = "Lab Coat" Then
            Select Case udtStyle.WaistFit
                Case 2
                    If udtSetting.FinLength > 7 Then
                        'Draw back vent markings (back vent length (6") from hem
                        dpP0.X = BSideWaist.X
                        dpP0.Y = 0
                        Call Locate(dpP0, BSideHem, 1, P0)
                        Call Locate(dpP0, BSideHem, 6, P1)
                        Call CircleMarking(P0)
                        Call CircleMarking(P1)
                    End If
                Case Else
                    If udtSetting.FinLength > 7 Then
                        'Draw back vent markings (back vent length (6") from hem
                        dpP1.X = BSideHip.X
                        dpP1.Y = BSideHip.Y + POINTTWOFIVE
                        ' Without gores, the same distances of 1 and 6 are measured along the
                        ' waist-to-hip curve instead.
                        Call LocatePtArc(BSideWaist, dpP1, BSideHip, 1, P0)
                        Call LocatePtArc(BSideWaist, dpP1, BSideHip, 6, P1)
                        Call CircleMarking(P0)
                        Call CircleMarking(P1)
                    End If
            End Select
        End If

        If udtStyle.SsBoxPleat = True Then
            Select Case giGarmentType
                Case 2, 8
                    ' Only component flags 1, 2, 3 and 5 get a side vent. Other flags, and garment
                    ' types other than 2 and 8, draw none.
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            Call DrawBackSideVent(BSideHem.Y, BSideWaist, BSideHip, BSideHem, 105, colUSBack)
                        Case 5
                            Call DrawBackSideVent(BSideHem.Y, BSideWaist, BSideHip, BSideHem, 113, colLSBack)
                    End Select
            End Select
        End If
        ' This call reads BSideHem1 and BCenterHem as set from the hemline call above.
        Call SkirtBackActionPleatHemShapes(BSideHem1, BCenterHem, MidBSideWaist, BSideHip, BSideHem)
    End Sub



End Module
