' Draws the skirt part of a sheath princess-panel pattern: the back on layer 6 and the front in
' three passes on layers 5, 7 and 1. Each routine first fixes hip, hem and dart points in module
' fields, then draws with AddLineBP, AddArcBP and DrawHemline. In the front routine, dAngle,
' carpp3 and SideFrontTempPt are computed in one layer pass and read by the next, so the three
' passes must run in order. Each front pass adds its hem length to the total stored in gdFHemline.
Option Strict Off
Option Explicit On

Partial Module modSheathSkirts
	
    ''' <summary>
    ''' Draws the back on layer 6. The parameters BSideWaist and BHip hide the module fields of the
    ''' same names, so those fields are not changed here. BSideHip, BSideHem, BLDartPoint,
    ''' BCenterHem and dpP1 are module fields and keep their values after the call.
    ''' </summary>
    Friend Sub SheathPrincessPanelStraightSkirtBack(ByVal BUDartPoint As modStructures.Point2d, ByVal SideBUDartPoint As modStructures.Point2d, _
                                                ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, _
                                                ByVal SideWaistRightDart As modStructures.Point2d, ByVal SideWaistLeftDart As modStructures.Point2d, _
                                                ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        ' BCNHemPoint is filled by CalcBackSkirtHemline. BSideNHemPoint is the panel's hem corner,
        ' placed straight below the side dart at side-hem level.
        Dim BCNHemPoint As New modStructures.Point2d, BSideNHemPoint As New modStructures.Point2d

        'set locations of hip and hem points so that correct method is used
        'to draw hemline
		If udtStyle.WaistFit = 2 Then 					'Straight
			' With a straight fit the hip and hem points sit directly below the side waist, so the
			' side seam is vertical.
			BSideHip.X = BSideWaist.X : BSideHip.Y = -udtSetting.HipDepth
			BSideHem.X = BSideWaist.X : BSideHem.Y = BackFinLength
		Else
            ' Hip X is measured back from the body width, e.g. gdBodyWidth 10 and BHip 9 give X =
            ' -1. BSideHem keeps the value it already had.
            BSideHip.X = -(gdBodyWidth - BHip) : BSideHip.Y = -udtSetting.HipDepth
		End If

		'calculate hem centerline:  BCNHemPoint is the center hem length w/o seam allowance; BCenterHem already has SA
		CalcBackSkirtHemline(BCNHemPoint, BSideHip, BSideHem)

        'waist dart at center
        BLDartPoint.X = BUDartPoint.X : BLDartPoint.Y = -udtSetting.LBDartLength
        ' Y grows upward and depths are negative, so this test means the center hem lies above the
        ' usual dart end. The dart then stops half a unit above the hem, e.g. LBDartLength 7 and
        ' hem Y -5 give a dart point at -4.5.
        If BCNHemPoint.Y > -udtSetting.LBDartLength Then BLDartPoint.Y = BCNHemPoint.Y + 0.5
        BCenterHem.X = BUDartPoint.X : BCenterHem.Y = BCNHemPoint.Y
        ' The side panel dart ends at the same level as the center dart.
        SideBLDartPoint.X = SideBUDartPoint.X : SideBLDartPoint.Y = BLDartPoint.Y
        BSideNHemPoint.X = SideBUDartPoint.X : BSideNHemPoint.Y = BSideHem.Y

        ' Everything drawn before the next GetLayer call goes onto layer 6.
        GetLayer(iLayerNum, colLayerColor, 6)

        ' The branches sort the side hem by height. For example, with LBDartLength 6 and HipDepth
        ' 8, a hem at -5 takes this branch, -8 the next, -7 the third, and -9 the last, where the
        ' seam runs past the hip.
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            ' The hem is moved to -FinLength only after the intersection has been computed from
            ' the unmoved point.
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then BSideHem.Y = -udtSetting.FinLength

            ' A line is used when the waist lies outside the hem, or when the two X values differ
            ' by under 0.1. Otherwise an arc bulges through a point 0.25 above the hem, e.g. waist
            ' X -8 and hem X -9 give an arc through (-9, hem Y + 0.25).
            If BSideWaist.X > BSideHem.X Then
                AddLineBP(BSideWaist, BSideHem)
            ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                AddLineBP(BSideWaist, BSideHem)
            Else	'Hip width > waist plus Radius
                ' dpP1 is a shared module field, so its value here is overwritten by later steps.
                dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHem)
            End If

        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            ' The hem sits exactly at hip depth, so no intersection is computed before the Y
            ' reset.
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then BSideHem.Y = -udtSetting.FinLength

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Flared or A-Line
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else	'Hip width > waist plus Radius
                    dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If

            Else    'straight skirt
                ' A straight back side seam ends at -FinLength, as the front's does.
                If giGarmentType <> 3 And udtStyle.ULength <> 4 Then BSideHem.Y = -udtSetting.FinLength
                ' A zero-height seam is not drawn when the waist and hem share the same Y.
                If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
            End If

        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            ' Same as the first branch, but reached only when the hem lies between the dart end
            ' and the hip line.
            CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then BSideHem.Y = -udtSetting.FinLength

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Flared or A-Line
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else	'Hip width > waist plus Radius
                    dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If

            Else	'straight skirt
                If giGarmentType <> 3 And udtStyle.ULength <> 4 Then BSideHem.Y = -udtSetting.FinLength
                ' The straight-skirt seam is skipped when it would have no height.
                If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
            End If

        Else
            ' The hem lies below the hip, so the seam is drawn in two parts: waist to hip (arc or
            ' line), then hip to hem.
            dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
            If giGarmentType <> 3 And udtStyle.ULength <> 4 Then BSideHem.Y = -udtSetting.FinLength
            ' When the waist lies outside the arc's control point, an arc cannot be formed, so a
            ' straight segment is used.
            If BSideWaist.X > dpP1.X Then				'Width of pattern is less than curve require to draw arc
                AddLineBP(BSideWaist, BSideHip)
            Else
                If udtStyle.WaistFit = 2 Then				'Straight
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    AddArcBP(BSideWaist, dpP1, BSideHip)
                End If
            End If

            ' The notch is a short horizontal tick 0.25 outward from the hip point.
            dpP1.X = BSideHip.X - 0.25 : dpP1.Y = BSideHip.Y
            DrawNotch(BSideHip, dpP1)
            ' With a box pleat, the hip-to-hem segment is drawn by the pleat routine instead of as
            ' a plain line.
            If udtStyle.SsBoxPleat = True Then
                DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
            Else
                AddLineBP(BSideHip, BSideHem)
            End If	'udtStyle.SsBoxPleat = True 
        End If		'BSideHem.Y >= -(udtSetting.LBDartLength) 

        'draw the back center and left side body dart
        SkirtBackPrincessPanelHemShapes(BCNHemPoint, BCenterHem, BSideNHemPoint, WaistLeftDart, _
                                            WaistRightDart, SideWaistRightDart, SideWaistLeftDart, _
                                            BLDartPoint, SideBLDartPoint, BSideHip, BSideHem)

        ' Drawn last, after the center and panel hem shapes exist.
        If udtStyle.BKickPleat = True Then DrawBackKickPleat(0)

    End Sub

    ''' <summary>
    ''' Front counterpart of the back routine: layer 5 gets the side seam and side dart leg, layer 7
    ''' the piece between the two darts, and layer 1 the center piece.
    ''' </summary>
    Friend Sub SheathPrincessPanelFlaredSkirtFront(ByVal FUDartPoint As modStructures.Point2d, ByVal SideFUDartPoint As modStructures.Point2d, _
                                                    ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, _
                                                    ByVal SideWaistRightDart As modStructures.Point2d, ByVal SideWaistLeftDart As modStructures.Point2d, _
                                                    ByVal FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        ' carpp3 marks where the flare starts on the side seam. Later passes read its Y to place
        ' their own flare start.
        Dim carpp3 As New modStructures.Point2d
        Dim SideFrontTempPt As New modStructures.Point2d
        Dim SideFrontCornerPt As New modStructures.Point2d
        ' These store the hem lengths of the layer 5 and layer 7 pieces for the gdFHemline total.
        Dim SideFrontHemline As Double, CenterHemline As Double
        Dim carpp4 As New modStructures.Point2d
        Dim SideCornerPt As New modStructures.Point2d

        SideFrontHemline = 0
        CenterHemline = 0

        ' Stored as a negative Y, since points below the waist have negative Y.
        FrontFinLength = -(udtSetting.FinLength)
        FLDartPoint.X = FUDartPoint.X : FLDartPoint.Y = -udtSetting.LFDartLength
        SideFLDartPoint.X = SideFUDartPoint.X : SideFLDartPoint.Y = -udtSetting.LFDartLength
        FSideHip.X = -FHip : FSideHip.Y = -udtSetting.HipDepth
        ' The hem height comes from SideFrontFinLength, a module field this routine does not set.
        FSideHem.X = -FHip : FSideHem.Y = SideFrontFinLength

        GetLayer(iLayerNum, colLayerColor, 5)

        'calculate front hem
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

        ' SideFrontHem is set again before the layer 7 pass uses it.
        SideFrontHem.X = SideFLDartPoint.X : SideFrontHem.Y = FrontFinLength
        ' The side corner starts directly under the side dart at hem level and is then swung by
        ' dAngle.
        SideCornerPt.X = SideFUDartPoint.X : SideCornerPt.Y = FSideHem.Y

        'flared skirt with no flare depth
        If udtSetting.FlareDepth = 0 Then
            SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = SideFLDartPoint.Y
            carpp3.X = FSideWaist.X : carpp3.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X : dpP1.Y = SideCornerPt.Y

            ' dAngle comes from INCHtoRAD with one fifth of HemFlare, e.g. HemFlare 10 passes 2.
            ' The side seam turns by -dAngle and the panel line by +dAngle, so the two flare in
            ' opposite directions.
            dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 5)

            If giGarmentType <> 3 Then
                AddLineBP(SideWaistLeftDart, SideFLDartPoint)
            End If
            FilledRectangleMarking(SideFLDartPoint)
            ' The seam keeps its waist-to-hem length. LinePt writes the swung end back into
            ' FSideHem.
            LegLength = LINELENGTH(FSideHem, FSideWaist)
            LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)

            ' The dart-leg line is swung by the same angle from the dart point, then brought back
            ' to hem level.
            LegLength = LINELENGTH(SideFrontTempPt, SideCornerPt)
            LinePt(SideFrontTempPt, SideCornerPt, LegLength, dAngle, SideCornerPt)
            SideCornerPt.Y = FSideHem.Y 		'Line should end at hemline
            AddLineBP(SideFrontTempPt, SideCornerPt)

            'flared skirt with flare depth
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = SideFLDartPoint.Y
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            ' carpp3 is placed on the waist-to-hip arc at FlareDepth, and only the arc above it is
            ' drawn.
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, carpp3)
            dpP1.X = carpp3.X : dpP1.Y = carpp3.Y + 0.25
            AddArcBP(FSideWaist, dpP1, carpp3)

            'find end of flared line and draw it
            dpP1.X = carpp3.X : dpP1.Y = SideCornerPt.Y
            ' The angle is measured from the flare start instead of from the waist, so the hem
            ' flare is the same for a given HemFlare.
            dAngle = INCHtoRAD(carpp3, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(carpp3, dpP1)
            LinePt(carpp3, dpP1, LegLength, -dAngle, FSideHem)
            AddLineBP(carpp3, FSideHem)

            ' Both sub-branches draw the dart leg from the dart point to the swung corner. They
            ' differ only in where SideFrontTempPt was set before.
            If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(SideFrontTempPt, SideCornerPt)
                LinePt(SideFrontTempPt, SideCornerPt, LegLength, dAngle, SideCornerPt)
                SideCornerPt.Y = FSideHem.Y

                If giGarmentType <> 3 Then
                    AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                AddLineBP(SideFrontTempPt, SideCornerPt)
                FilledRectangleMarking(SideFLDartPoint)

            Else	'draw front dart line
                SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(SideFrontTempPt, SideCornerPt)
                LinePt(SideFrontTempPt, SideCornerPt, LegLength, dAngle, SideCornerPt)
                SideCornerPt.Y = FSideHem.Y

                If giGarmentType <> 3 Then
                    AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                AddLineBP(SideFrontTempPt, SideCornerPt)
                FilledRectangleMarking(SideFLDartPoint)
            End If

            'flared skirt with flare depth = hip depth
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = -udtSetting.LFDartLength
            carpp3.X = FSideHip.X : carpp3.Y = FSideHip.Y
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)

            'find end of flared line and draw it
            dpP1.X = carpp3.X : dpP1.Y = SideCornerPt.Y
            dAngle = INCHtoRAD(carpp3, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(carpp3, dpP1)
            LinePt(carpp3, dpP1, LegLength, -dAngle, FSideHem)
            AddLineBP(carpp3, FSideHem)

            If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                ' The panel line runs straight from the dart point down to hip level and flares
                ' only below it.
                SideFrontTempPt.Y = FSideHip.Y
                LegLength = LINELENGTH(SideFrontTempPt, SideCornerPt)
                LinePt(SideFrontTempPt, SideCornerPt, LegLength, dAngle, SideCornerPt)
                SideCornerPt.Y = FSideHem.Y

                If giGarmentType <> 3 Then
                    AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                AddLineBP(SideFLDartPoint, SideFrontTempPt)
                AddLineBP(SideFrontTempPt, SideCornerPt)
                FilledRectangleMarking(SideFLDartPoint)

            Else	'draw front dart line
                SideFrontTempPt.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(SideFrontTempPt, SideCornerPt)
                LinePt(SideFrontTempPt, SideCornerPt, LegLength, dAngle, SideCornerPt)
                SideCornerPt.Y = FSideHem.Y

                If giGarmentType <> 3 Then
                    AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                AddLineBP(SideFrontTempPt, SideCornerPt)
                FilledRectangleMarking(SideFLDartPoint)
            End If

            'flared skirt with flare depth > hip depth 
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' The flare starts below the hip: an arc to the hip, then a straight stretch down to
            ' carpp3.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)	'draw side from waist to Hip

            ' carpp3 lies FlareDepth - HipDepth below the hip along the hip-to-hem line, e.g.
            ' depths 10 and 8 put it 2 below.
            Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, carpp3)
            AddLineBP(FSideHip, carpp3)	'draw hipline

            dpP1.X = carpp3.X : dpP1.Y = SideCornerPt.Y
            dAngle = INCHtoRAD(carpp3, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(carpp3, dpP1)
            LinePt(carpp3, dpP1, LegLength, -dAngle, FSideHem)
            AddLineBP(carpp3, FSideHem)

            ' In this branch the dart leg is drawn whatever giGarmentType is.
            AddLineBP(SideWaistLeftDart, SideFLDartPoint)

            FilledRectangleMarking(SideFLDartPoint)
            SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = carpp3.Y
            AddLineBP(SideFLDartPoint, SideFrontTempPt)

            LegLength = LINELENGTH(SideFrontTempPt, SideCornerPt)
            LinePt(SideFrontTempPt, SideCornerPt, LegLength, dAngle, SideCornerPt)
            SideCornerPt.Y = FSideHem.Y

            AddLineBP(SideFrontTempPt, SideCornerPt)
        End If		'UDFlareDepth = 0

        ' carpp4 keeps this pass's SideFrontTempPt because the layer 7 pass overwrites that
        ' variable. It is later passed to the seam-allowance hemline.
        carpp4.X = SideFrontTempPt.X : carpp4.Y = SideFrontTempPt.Y

        'draw front side hemline
        DrawHemline(FSideHem, SideCornerPt)
        ' The length is taken after both hem ends have been swung.
        SideFrontHemline = LINELENGTH(FSideHem, SideCornerPt)

        ' Layer 7 holds the piece between the side dart and the front dart.
        GetLayer(iLayerNum, colLayerColor, 7)
        SideFrontHem.X = FLDartPoint.X : SideFrontHem.Y = FrontFinLength

        SideFrontCornerPt.X = SideFUDartPoint.X : SideFrontCornerPt.Y = FSideHem.Y

        'flared skirt with no flare depth
        If udtSetting.FlareDepth = 0 Then
            SideFrontTempPt.X = FLDartPoint.X : SideFrontTempPt.Y = FLDartPoint.Y
            carpp3.X = SideFLDartPoint.X : carpp3.Y = SideFLDartPoint.Y
            dpP1.X = SideFLDartPoint.X : dpP1.Y = SideFrontCornerPt.Y
            ' dAngle is computed again only when there is no flare depth. The other branches reuse
            ' the angle from the layer 5 pass.
            dAngle = INCHtoRAD(SideFLDartPoint, dpP1, udtSetting.HemFlare / 5)

            If giGarmentType <> 3 Then
                AddLineBP(SideWaistRightDart, SideFLDartPoint)
            End If
            If giGarmentType <> 3 Then
                AddLineBP(WaistLeftDart, FLDartPoint)
            End If
            FilledRectangleMarking(FLDartPoint)
            FilledRectangleMarking(SideFLDartPoint)

            LegLength = LINELENGTH(SideFrontCornerPt, SideFLDartPoint)
            ' This piece's side edge turns by -dAngle, matching the layer 5 line it meets.
            LinePt(SideFLDartPoint, SideFrontCornerPt, LegLength, -dAngle, SideFrontCornerPt)
            AddLineBP(SideFLDartPoint, SideFrontCornerPt)

            LegLength = LINELENGTH(SideFrontTempPt, SideFrontHem)
            LinePt(SideFrontTempPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
            SideFrontHem.Y = SideFrontCornerPt.Y
            AddLineBP(SideFrontTempPt, SideFrontHem)

            'flared skirt with flare depth
        ElseIf udtSetting.FlareDepth >= udtSetting.LFDartLength Then
            SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = carpp3.Y
            carpp3.X = SideFLDartPoint.X : carpp3.Y = -udtSetting.FlareDepth
            AddLineBP(SideWaistRightDart, SideFLDartPoint)
            AddLineBP(SideFLDartPoint, SideFrontTempPt)

            LegLength = LINELENGTH(SideFrontTempPt, SideFrontCornerPt)
            LinePt(SideFrontTempPt, SideFrontCornerPt, LegLength, -dAngle, SideFrontCornerPt)
            AddLineBP(SideFrontTempPt, SideFrontCornerPt)

            ' The center edge of this piece starts flaring at the same level as its side edge.
            ' That point is what the layer 1 pass joins to when the flare runs below the dart.
            SideFrontTempPt.X = FLDartPoint.X : SideFrontTempPt.Y = carpp3.Y
            LegLength = LINELENGTH(SideFrontTempPt, SideFrontHem)
            LinePt(SideFrontTempPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
            SideFrontHem.Y = SideFrontCornerPt.Y
            If giGarmentType <> 3 Then
                AddLineBP(WaistLeftDart, FLDartPoint)
            End If
            AddLineBP(FLDartPoint, SideFrontTempPt)
            AddLineBP(SideFrontTempPt, SideFrontHem)

            FilledRectangleMarking(FLDartPoint)
            FilledRectangleMarking(SideFLDartPoint)

            'flared skirt with flare depth < LFDartLength
        Else
            ' The flare depth is above the dart end, so both edges flare from the dart points
            ' themselves.
            SideFrontTempPt.X = SideFLDartPoint.X : SideFrontTempPt.Y = SideFLDartPoint.Y
            carpp3.X = SideFLDartPoint.X : carpp3.Y = SideFLDartPoint.Y
            AddLineBP(SideWaistRightDart, SideFLDartPoint)

            LegLength = LINELENGTH(SideFrontTempPt, SideFrontCornerPt)
            LinePt(SideFrontTempPt, SideFrontCornerPt, LegLength, -dAngle, SideFrontCornerPt)
            AddLineBP(SideFrontTempPt, SideFrontCornerPt)

            SideFrontTempPt.X = FLDartPoint.X : SideFrontTempPt.Y = FLDartPoint.Y
            AddLineBP(FLDartPoint, WaistLeftDart)
            AddLineBP(FLDartPoint, SideFrontTempPt)

            LegLength = LINELENGTH(SideFrontTempPt, SideFrontHem)
            LinePt(SideFrontTempPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
            ' Each hem end is snapped to the same Y so the hemline between them is level.
            SideFrontHem.Y = SideFrontCornerPt.Y
            AddLineBP(SideFrontTempPt, SideFrontHem)
            FilledRectangleMarking(FLDartPoint)
            FilledRectangleMarking(SideFLDartPoint)
        End If		'udtSetting.FlareDepth = 0

        DrawHemline(SideFrontCornerPt, SideFrontHem)
        ' The second hem length is added to the total below.
        CenterHemline = LINELENGTH(SideFrontCornerPt, SideFrontHem)

        ' Layer 1 holds the center piece, whose edge runs from the front dart down to the center
        ' hem.
        GetLayer(iLayerNum, colLayerColor, 1)

        'flared skirt with no flare depth
        If udtSetting.FlareDepth = 0 Then
            If giGarmentType <> 3 Then
                AddLineBP(WaistRightDart, FLDartPoint)
            End If
            FilledRectangleMarking(FLDartPoint)
            FCenterHem.X = FLDartPoint.X : FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(FLDartPoint, FCenterHem)
            ' This edge turns by -dAngle, opposite to the +dAngle used for the matching layer 7
            ' edge.
            LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = FrontFinLength
            AddLineBP(FLDartPoint, FCenterHem)

            'flared skirt with flare depth <= front dart length
        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            If giGarmentType <> 3 Then
                AddLineBP(WaistRightDart, FLDartPoint)
            End If
            FilledRectangleMarking(FLDartPoint)
            FCenterHem.X = FLDartPoint.X : FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(FLDartPoint, FCenterHem)
            LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = FrontFinLength
            AddLineBP(FLDartPoint, FCenterHem)

            'flared skirt with fare depth > front dart length
        Else
            If giGarmentType <> 3 Then
                AddLineBP(WaistRightDart, FLDartPoint)
            End If
            FilledRectangleMarking(FLDartPoint)
            ' SideFrontTempPt still holds the flare start set on layer 7, at the front dart X, so
            ' the edge stays straight down to it.
            AddLineBP(FLDartPoint, SideFrontTempPt)
            FCenterHem.X = SideFrontTempPt.X : FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(SideFrontTempPt, FCenterHem)
            LinePt(SideFrontTempPt, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = FrontFinLength
            AddLineBP(SideFrontTempPt, FCenterHem)
        End If		'udtSetting.FlareDepth = 0

        DrawHemline(CfHem, FCenterHem)
        ' The front hem total adds the three piece lengths and the gdFHemlineExt allowance.
        gdFHemline = LINELENGTH(CfHem, FCenterHem) + SideFrontHemline + CenterHemline + gdFHemlineExt

        ' The seam-allowance hemline is drawn only when SeamAll is positive. FLDartPoint is passed
        ' for two of its arguments.
        If udtSetting.SeamAll > 0 Then
            DrawFlaredPrincessPanelFrontHemline(CfHem, FLDartPoint, FLDartPoint, carpp3, carpp4, FCenterHem, SideFrontHem, FSideHem, SideFrontCornerPt, SideCornerPt, FrontFinLength)
        End If

    End Sub

End Module
