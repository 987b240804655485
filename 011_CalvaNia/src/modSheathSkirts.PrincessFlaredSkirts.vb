Partial Module modSheathSkirts
    ''' <summary>
    ''' Draws the front side seam, dart legs, hemlines and center line for the flared princess
    ''' skirt. Depths are negative Y measured down from Y = 0, and the side lies at negative X. The
    ''' FSideWaist and FHip parameters hide the module fields with those names, so reads here use
    ''' the arguments. FLDartPoint, FSideHip, FSideHem, CfHem and the other module fields written
    ''' here keep their values after the call.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtFront(ByVal DartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal FSideWaist As Point2d, ByVal FHip As Double)

        Dim BellOpenPoint As New Point2d
        Dim MP As New Point2d

        Try

            ' Lengths are stored negative so the hem falls below the waist. For example, FinLength
            ' 24 gives -24.
            FrontFinLength = -udtSetting.FinLength

            FLDartPoint.X = DartPoint.X
            FLDartPoint.Y = -udtSetting.LFDartLength

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = -FHip
            ' FSideHem starts at hip width and the stored side length. CalcFrontSkirtHemline below
            ' receives it together with CfHem and FSideHip.
            FSideHem.Y = SideFrontFinLength

            GetLayer(iLayerNum, colLayerColor, 7)

            'Calculate Center Front & side front hemlines
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'extend center front hem
            FrontFinLength = FrontFinLength - udtSetting.CfExtension
            SideFrontHem.X = FLDartPoint.X
            SideFrontHem.Y = FrontFinLength

            'check side front hem first to prevent overlapping of seam edges
            If SideFrontHem.Y >= FLDartPoint.Y Then
                FLDartPoint.Y = FLDartPoint.Y + 0.5
            End If

            If udtSetting.FlareDepth = 0 Then
                BellOpenPoint.X = FLDartPoint.X
                BellOpenPoint.Y = FLDartPoint.Y

                'Nov 19, 2020 - set the side front dart point at the waistline
                'to adhere to the cutting guide. Pinaffore sheathers sides don't have darts.
                MP.X = FSideWaist.X
                MP.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y
                ' A third of HemFlare is passed, so HemFlare 6 passes 2. The same dAngle rotates
                ' the side leg one way and the dart-side leg the other, which spreads both edges
                ' of the panel.
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
                ' Garment type 3 draws no dart leg from the waist, but the dart point marking is
                ' still placed.
                Select Case giGarmentType
                    Case 3
                    Case Else
                        AddLineBP(WaistLeftDart, FLDartPoint)
                End Select

                FilledRectangleMarking(FLDartPoint)

                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(FSideHem, FSideWaist)

                'get rotated point for long hemline 
                'NOTE the leg is rotated in reverse because waistline and hipline are left/right flipped
                LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CfExtension = 0 Then
                    FSideHem.Y = CfHem.Y
                End If

                'check to see if FSideWaist lies on same line as FSideHem
                If FSideWaist.Y <> FSideHem.Y Then
                    AddLineBP(FSideWaist, FSideHem)
                End If

                'draw line from rotated top corner to side front hem
                LegLength = LINELENGTH(BellOpenPoint, SideFrontHem)
                ' This leg rotates by +dAngle while the side leg and center line use -dAngle. The
                ' back piece reverses both signs.
                LinePt(BellOpenPoint, SideFrontHem, LegLength, dAngle, SideFrontHem)
                'force the horizontal travel
                SideFrontHem.Y = CfHem.Y
                AddLineBP(BellOpenPoint, SideFrontHem)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                BellOpenPoint.X = FLDartPoint.X
                BellOpenPoint.Y = FLDartPoint.Y
                'need a point 1/4 inch above the hip to set up the flare line
                'create a point on the Waist-Hip line 1/4 inch above hip
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' MP is placed on the waist-hip curve at FlareDepth. The flare opens from there
                ' instead of from the waist.
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, MP)
                dpP1.X = MP.X
                dpP1.Y = MP.Y + 0.25
                AddArcBP(FSideWaist, dpP1, MP)
                dpP1.X = MP.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(MP, dpP1, udtSetting.HemFlare / 3)
                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(MP, dpP1)
                'get rotated point for long hemline 
                'NOTE the leg is rotated in reverse because waistline and hipline are left/right flipped
                LinePt(MP, dpP1, LegLength, -dAngle, FSideHem)
                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CfExtension = 0 Then
                    FSideHem.Y = CfHem.Y
                End If

                AddLineBP(MP, FSideHem) 'this is the hemline

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    BellOpenPoint.X = FLDartPoint.X
                    BellOpenPoint.Y = FLDartPoint.Y

                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideFrontHem)
                    LinePt(BellOpenPoint, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    'force the horizontal travel
                    Select Case giGarmentType
                        Case 3
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(BellOpenPoint, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)
                Else
                    'big revision here, rotate from top hip point to move both darts
                    BellOpenPoint.X = FLDartPoint.X
                    BellOpenPoint.Y = FLDartPoint.Y

                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideFrontHem)
                    LinePt(BellOpenPoint, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    'force the horizontal travel
                    Select Case giGarmentType
                        Case 3
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(BellOpenPoint, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                'For this flare size, the euqation does not make the remainder line long enough,
                'use the hip line plus flare amount at HL
                'dart is not rotated, line form top corner of dart to hip is straight down
                BellOpenPoint.X = FLDartPoint.X
                ' This uses the unadjusted dart depth, so the 0.5 raise applied earlier does not
                ' carry to this point.
                BellOpenPoint.Y = -udtSetting.LFDartLength
                MP.X = FSideHip.X
                MP.Y = FSideHip.Y

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FSideHip)

                'get rotated point for long hemline
                dpP1.X = MP.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(MP, dpP1, udtSetting.HemFlare / 3)
                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(MP, dpP1)
                'get rotated point for long hemline 
                'NOTE the leg is rotated in reverse because waistline and hipline are left/right flipped
                LinePt(MP, dpP1, LegLength, -dAngle, FSideHem)
                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CfExtension = 0 Then
                    FSideHem.Y = CfHem.Y
                End If

                AddLineBP(MP, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    ' The dart leg runs straight down to hip level before the flare opens.
                    BellOpenPoint.Y = FSideHip.Y

                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideFrontHem)

                    LinePt(BellOpenPoint, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    'force the horizontal travel
                    Select Case giGarmentType
                        Case 3
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    AddLineBP(FLDartPoint, BellOpenPoint)
                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(BellOpenPoint, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)
                Else
                    'big revision here, rotate from top hip point to move both darts
                    BellOpenPoint.Y = FLDartPoint.Y
                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideFrontHem)
                    LinePt(BellOpenPoint, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    'force the horizontal travel
                    Select Case giGarmentType
                        Case 3
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(BellOpenPoint, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                'first establish arc from side waist
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                AddArcBP(FSideWaist, dpP1, FSideHip)

                ' MP lies FlareDepth - HipDepth below the hip along the side seam. For example,
                ' FlareDepth 10 and HipDepth 8 put it 2 below the hip.
                Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, MP)
                AddLineBP(FSideHip, MP)

                'get rotated point for long hemline
                dpP1.X = MP.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(MP, dpP1, udtSetting.HemFlare / 3)

                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(MP, dpP1)

                'get rotated point for long hemline 
                'NOTE the leg is rotated in reverse because waistline and hipline are left/right flipped
                LinePt(MP, dpP1, LegLength, -dAngle, FSideHem)

                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CfExtension = 0 Then
                    FSideHem.Y = CfHem.Y
                End If

                AddLineBP(MP, FSideHem)

                'this line goes one way
                AddLineBP(WaistLeftDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)

                'then back to the hip
                BellOpenPoint.X = FLDartPoint.X
                ' The dart-side leg drops vertically to the flare level and opens from there,
                ' matching the side.
                BellOpenPoint.Y = MP.Y
                AddLineBP(FLDartPoint, BellOpenPoint)

                'rotate from side hem point, previous way created too much space
                LegLength = LINELENGTH(BellOpenPoint, SideFrontHem)
                LinePt(BellOpenPoint, SideFrontHem, LegLength, dAngle, SideFrontHem)
                SideFrontHem.Y = CfHem.Y
                AddLineBP(BellOpenPoint, SideFrontHem)
            End If

            'Extend front hem if Cf hem extended.
            If udtSetting.CfExtension Then
                ' An arc through a point 0.25 left of the side front hem curves the extended hem.
                ' The back uses +0.25 to mirror this.
                dpP0.X = SideFrontHem.X - 0.25
                dpP0.Y = SideFrontHem.Y
                AddArcBP(SideFrontHem, dpP0, FSideHem)
                ' With no train, gdFHemline is completed further down by adding the centre front
                ' panel hem.
                gdFHemline = LENGTHOFARC(SideFrontHem, dpP0, FSideHem)
            Else
                DrawHemline(FSideHem, SideFrontHem)
                gdFHemline = LINELENGTH(FSideHem, SideFrontHem)
            End If

            'add the center lines
            GetLayer(iLayerNum, colLayerColor, 1)
            ' Case 0 is tested first, so a zero flare never reaches the <= LFDartLength case.
            Select Case udtSetting.FlareDepth
            Case 0
                Select Case giGarmentType
                    Case 3
                    Case Else
                        AddLineBP(WaistRightDart, FLDartPoint)
                End Select
                FilledRectangleMarking(FLDartPoint)

                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                ' The center line rotates opposite to the side-front leg, so the panel flares on
                ' both edges.
                LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                FCenterHem.Y = CfHem.Y
                AddLineBP(FLDartPoint, FCenterHem)
            Case Is <= udtSetting.LFDartLength
                Select Case giGarmentType
                    Case 3
                    Case Else
                        AddLineBP(WaistRightDart, FLDartPoint)
                End Select
                FilledRectangleMarking(FLDartPoint)

                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                ' As in the other cases, FCenterHem.Y is snapped to CfHem.Y.
                FCenterHem.Y = CfHem.Y
                AddLineBP(FLDartPoint, FCenterHem)
            Case Else
                Select Case giGarmentType
                    Case 3
                    Case Else
                        AddLineBP(WaistRightDart, FLDartPoint)
                End Select
                FilledRectangleMarking(FLDartPoint)

                'draw line on original vertical from BellOpenPoint
                AddLineBP(FLDartPoint, BellOpenPoint)

                ' BellOpenPoint is the local set by whichever flare branch ran above. Moving this
                ' block ahead of those branches would leave it at its default.
                FCenterHem.X = BellOpenPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(BellOpenPoint, FCenterHem)
                LinePt(BellOpenPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                FCenterHem.Y = CfHem.Y
                AddLineBP(BellOpenPoint, FCenterHem)
            End Select

            ' With a train, the hem and hem allowance go to the cut-on train routine, so
            ' gdFHemline keeps only the side panel length.
            Select Case udtStyle.TrainStyle
                Case TrainStyles.On
                    CutOnTrainFlaredPrincessFront(CfHem, FCenterHem, SideFrontHem, BellOpenPoint, MP, FSideHem)
                Case Else
                    DrawHemline(CfHem, FCenterHem)
                    gdFHemline = gdFHemline + LINELENGTH(CfHem, FCenterHem) 'Added 10/4/2013
                    ' The hem allowance is drawn only when SeamAll is positive.
                    If udtSetting.SeamAll > 0 Then
                        DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, MP, FCenterHem, SideFrontHem, FSideHem, FrontFinLength)
                    End If
            End Select

        Catch ex As Exception
            ' The error is reported by method name and not rethrown here. Any lines already drawn
            ' stay on the canvas.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of the front method for the back piece. Center back lies at X = -gdBodyWidth, and
    ''' rotation signs are reversed. Dart points get circle markings where the front uses
    ''' rectangles.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtBack(ByVal BUDartPoint As Point2d, ByVal WaistLeftDart As Point2d, ByVal WaistRightDart As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Dim BellOpenPoint As New Point2d
        Dim MP As New Point2d

        Try

            ' Only this style adds TrainLength, and only to the back. For example, FinLength 30
            ' with TrainLength 6 gives -36.
            Select Case udtStyle.StyleName
                Case "15th Kirtle"
                    BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
                Case Else
                    BackFinLength = -udtSetting.FinLength
            End Select

            BLDartPoint.X = BUDartPoint.X
            BLDartPoint.Y = -udtSetting.LBDartLength
            ' The back side hip is measured in from center back. For example, gdBodyWidth 20 and
            ' BHip 10.5 give X = -9.5.
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth

            GetLayer(iLayerNum, colLayerColor, 8)

            'Calculate Center Back & side back hemlines
            CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

            'extend center back hem
            BackFinLength = BackFinLength - udtSetting.CbExtension
            SideBackHem.X = BLDartPoint.X
            SideBackHem.Y = BackFinLength

            'check side back hem first to prevent overlapping of seam edges
            If SideBackHem.Y >= BLDartPoint.Y Then
                BLDartPoint.Y = BLDartPoint.Y + 0.5
            End If

            If udtSetting.FlareDepth = 0 Then
                BellOpenPoint.X = BLDartPoint.X
                BellOpenPoint.Y = BLDartPoint.Y
                MP.X = BSideWaist.X
                MP.Y = BSideWaist.Y

                'Nov 19, 2020 - set the side back dart point at the waistline
                'to adhere to the cutting guide. Pinaffore sheathers sides don't have darts.
                dpP1.X = BSideWaist.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)

                Select Case giGarmentType
                    Case 3
                    Case Else
                        AddLineBP(WaistRightDart, BLDartPoint)
                End Select

                FilledCircleMarking(BLDartPoint)

                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(BSideHem, BSideWaist)

                'get rotated point for long hemline
                LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)

                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CbExtension = 0 Then
                    BSideHem.Y = CbHem.Y
                End If

                'check to see if BSideWaist lies on same line as BSideHem
                If BSideWaist.Y <> BSideHem.Y Then
                    AddLineBP(BSideWaist, BSideHem)
                End If

                'draw line from rotated top corner to side front hem
                LegLength = LINELENGTH(BellOpenPoint, SideBackHem)

                ' Rotated by -dAngle, opposite to the back side leg, so the back panel opens on
                ' both edges.
                LinePt(BellOpenPoint, SideBackHem, LegLength, -dAngle, SideBackHem)

                'force the horizontal travel
                SideBackHem.Y = CbHem.Y
                AddLineBP(BellOpenPoint, SideBackHem)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                BellOpenPoint.X = BLDartPoint.X
                BellOpenPoint.Y = BLDartPoint.Y

                'need a point 1/4 inch above the hip to set up the flare line
                'create a point on the Waist-Hip line 1/4 inch above hip
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, MP)
                dpP1.X = MP.X
                dpP1.Y = MP.Y + 0.25
                AddArcBP(BSideWaist, dpP1, MP)

                'get rotated point for long hemline
                dpP1.X = MP.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(MP, dpP1, udtSetting.HemFlare / 3)
                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(MP, dpP1)
                'get rotated point for long hemline
                LinePt(MP, dpP1, LegLength, dAngle, BSideHem)
                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CbExtension = 0 Then
                    BSideHem.Y = CbHem.Y
                End If

                AddLineBP(MP, BSideHem)

                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    BellOpenPoint.X = BLDartPoint.X
                    BellOpenPoint.Y = BLDartPoint.Y

                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideBackHem)

                    LinePt(BellOpenPoint, SideBackHem, LegLength, -dAngle, SideBackHem)

                    'force the horizontal travel
                    AddLineBP(WaistRightDart, BLDartPoint)

                    SideBackHem.Y = CbHem.Y
                    AddLineBP(BellOpenPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                Else
                    'big revision here, rotate from top hip point to move both darts
                    BellOpenPoint.X = BLDartPoint.X
                    BellOpenPoint.Y = BLDartPoint.Y

                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideBackHem)

                    LinePt(BellOpenPoint, SideBackHem, LegLength, -dAngle, SideBackHem)

                    'force the horizontal travel
                    AddLineBP(WaistRightDart, BLDartPoint)

                    SideBackHem.Y = CbHem.Y
                    AddLineBP(BellOpenPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)

                'get rotated point for long hemline
                dpP1.X = BSideHip.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(BSideHip, dpP1)
                'get rotated point for long hemline
                'NOTE the leg is rotated in reverse because waistline and hipline are left/right flipped
                LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CbExtension = 0 Then
                    BSideHem.Y = CbHem.Y
                End If

                AddLineBP(BSideHip, BSideHem)

                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    BellOpenPoint.X = BLDartPoint.X
                    ' The dart leg drops to hip level before the flare, as on the front.
                    BellOpenPoint.Y = BSideHip.Y

                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideBackHem)
                    LinePt(BellOpenPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
                    'force the horizontal travel
                    AddLineBP(WaistRightDart, BLDartPoint)

                    AddLineBP(BLDartPoint, BellOpenPoint)
                    SideBackHem.Y = CbHem.Y
                    AddLineBP(BellOpenPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                Else
                    'big revision here, rotate from top hip point to move both darts
                    BellOpenPoint.X = BLDartPoint.X
                    BellOpenPoint.Y = BLDartPoint.Y
                    'draw line from rotated top corner to side front hem
                    LegLength = LINELENGTH(BellOpenPoint, SideBackHem)

                    LinePt(BellOpenPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
                    'force the horizontal travel
                    AddLineBP(WaistRightDart, BLDartPoint)

                    SideBackHem.Y = CbHem.Y
                    AddLineBP(BellOpenPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                'first establish arc from side waist
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25

                AddArcBP(BSideWaist, dpP1, BSideHip)

                Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, MP)
                AddLineBP(BSideHip, MP)

                'get rotated point for long hemline
                dpP1.X = MP.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(MP, dpP1, udtSetting.HemFlare / 3)

                'get length of leg to preserve length in rotation
                LegLength = LINELENGTH(MP, dpP1)

                'get rotated point for long hemline 
                'NOTE the leg is rotated in reverse because waistline and hipline are left/right flipped
                LinePt(MP, dpP1, LegLength, dAngle, BSideHem)

                'if the center front hemline extension is 0 then make the side front hem align with it
                If udtSetting.CbExtension = 0 Then
                    BSideHem.Y = CbHem.Y
                End If

                AddLineBP(MP, BSideHem)

                AddLineBP(WaistRightDart, BLDartPoint)
                FilledCircleMarking(BLDartPoint)

                BellOpenPoint.X = BLDartPoint.X
                BellOpenPoint.Y = MP.Y
                AddLineBP(BLDartPoint, BellOpenPoint)

                LegLength = LINELENGTH(BellOpenPoint, SideBackHem)
                LinePt(BellOpenPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
                SideBackHem.Y = CbHem.Y
                AddLineBP(BellOpenPoint, SideBackHem)
            End If

            'Extend back hem if CB hem extended.
            If udtSetting.CbExtension Then
                ' 0.25 to the right, mirroring the front arc point.
                dpP0.X = SideBackHem.X + 0.25
                dpP0.Y = SideBackHem.Y
                AddArcBP(BSideHem, dpP0, SideBackHem)
                ' The center back hem length is added by the non-train path below once it is
                ' known. gdBHemlineExt is added as it stands.
                gdBHemline = LENGTHOFARC(SideBackHem, dpP0, BSideHem) + gdBHemlineExt
            Else
                DrawHemline(BSideHem, SideBackHem)
                gdBHemline = LINELENGTH(SideBackHem, BSideHem) + gdBHemlineExt
            End If

            ' Layer 2 receives the back center lines, as layer 1 does for the front.
            GetLayer(iLayerNum, colLayerColor, 2)
            Select Case udtSetting.FlareDepth
            Case 0
                Select Case giGarmentType
                    Case 3
                    Case Else
                        AddLineBP(WaistLeftDart, BLDartPoint)
                End Select
                FilledCircleMarking(BLDartPoint)

                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                BCenterHem.Y = CbHem.Y
                AddLineBP(BLDartPoint, BCenterHem)
            Case Is <= udtSetting.LBDartLength
                AddLineBP(WaistLeftDart, BLDartPoint)
                FilledCircleMarking(BLDartPoint)

                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                BCenterHem.Y = CbHem.Y
                AddLineBP(BLDartPoint, BCenterHem)
            Case Else
                AddLineBP(WaistLeftDart, BLDartPoint)
                FilledCircleMarking(BLDartPoint)

                'draw line on original vertical from BellOpenPoint
                BellOpenPoint.X = BLDartPoint.X
                AddLineBP(BLDartPoint, BellOpenPoint)

                BCenterHem.X = BellOpenPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BellOpenPoint, BCenterHem)
                LinePt(BellOpenPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                BCenterHem.Y = CbHem.Y
                AddLineBP(BellOpenPoint, BCenterHem)
            End Select

            Select Case udtStyle.TrainStyle
                Case TrainStyles.On
                    CutOnTrainFlaredPrincessBack(CbHem, BCenterHem, SideBackHem, BellOpenPoint, MP, BSideHem)
                Case Else

                    ' CbHem is reset to center back at the back length, replacing the point from
                    ' CalcBackSkirtHemline, before the center back hemline is drawn.
                    CbHem.X = -gdBodyWidth
                    CbHem.Y = BackFinLength
                    DrawHemline(CbHem, BCenterHem)
                    gdHemLength = LINELENGTH(CbHem, BCenterHem)
                    gdBHemline = gdBHemline + gdHemLength

                    ' As on the front, the hem allowance is drawn only when SeamAll is positive.
                    If udtSetting.SeamAll > 0 Then
                        DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, MP, BCenterHem, SideBackHem, BSideHem, BackFinLength)
                    End If
            End Select

        Catch ex As Exception
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub
End Module
