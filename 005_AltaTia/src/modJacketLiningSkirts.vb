' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modJacketLiningSkirts

    Dim dpP0, dpP1, dpP2, FCenterHem, BCenterHem As Point2d
    Dim LegLength As Double
    Dim P0, P1 As Point2d
    Dim FExtension, BExtension, HemAllowance As Double
    Dim CfHem, CbHem As Point2d
    Dim FSideWaist, FLDartPoint, BLDartPoint As Point2d
    Dim FMidHip, BMidHip, FSideHip, BArmDepth As Point2d
    Dim FSideHem, BSideHem As Point2d
    Dim BSideWaist As Point2d
    Dim dAngle As Double
    Dim FArmDepth As Point2d
    Dim BSideHip As Point2d

    Friend Sub DrawLiningBackSkirt(ByRef BSideWaist As Point2d, ByVal BHip As Double)
        
        ' The back piece is measured from X = -gdBodyWidth. For example, gdBodyWidth 20 and BHip 9
        ' put the side hip at X = -11.
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        
        Select Case udtStyle.HemlineSweep
            Case 1, 3	'straight flare, slightly flared
                LiningStraightSkirtBack(BSideWaist, BHip)
            Case 2	'flare
                'find hemline
                CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                LiningFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
        End Select
    End Sub

    Friend Sub DrawLiningFrontSkirt(ByVal FacingBotPt As Point2d, ByVal FSideWaist As Point2d, ByVal FHip As Double)
        
        ' The waist lies at Y = 0 and depths are stored as negative Y, so the hip line is at Y =
        ' -HipDepth. The front side hip sits FHip to the left of the centre front line, which is X
        ' = 0.
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        
        ' HemlineSweep 1 and 3 are drawn alike. Any value other than 1, 2 or 3 draws nothing.
        Select Case udtStyle.HemlineSweep
            Case 1, 3	'straight flare, slightly flared
                LiningStraightSkirtFront(FacingBotPt, FSideWaist, FHip)
            Case 2	'flare
                'find hemline
                CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                LiningFlaredSkirtFront(FacingBotPt, CfHem, FSideWaist, FSideHip, FSideHem)
        End Select
    End Sub

    Friend Sub DrawLiningStraightFrontHemline(ByRef FacingBotPt As Point2d, ByRef FSideHem As Point2d)
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' The hem allowance depth is always equal to SeamAll, so each allowance box is SeamAll
        ' wide and SeamAll deep.
        HemAllowance = udtSetting.SeamAll
        'draw vertical seam
        dpP0.X = FacingBotPt.X - udtSetting.SeamAll
        dpP0.Y = FacingBotPt.Y - HemAllowance
        dpP1.X = 0
        dpP1.Y = FSideHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FacingBotPt.X - udtSetting.SeamAll
        dpP0.Y = FacingBotPt.Y
        dpP1.X = FacingBotPt.X - udtSetting.SeamAll
        dpP1.Y = FacingBotPt.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        gActiveCAD.SetLayer(-1, 177)
        gActiveCAD.SetColor(-1, colFacingSideFront)
        dpP0.X = FSideHem.X - udtSetting.SeamAll
        dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FacingBotPt.X + udtSetting.SeamAll
        dpP1.Y = FacingBotPt.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FacingBotPt.X + udtSetting.SeamAll
        dpP0.Y = FacingBotPt.Y
        dpP1.X = FacingBotPt.X + udtSetting.SeamAll
        dpP1.Y = FacingBotPt.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        ' A side box pleat takes the place of the vertical side-seam allowance at the hem.
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = FSideHem.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Both ByRef points are moved by SeamAll and stay moved for the caller. Called from
    ''' LiningFlaredSkirtFront, this shifts that routine's FSideWaist and FSideHem, so anything
    ''' drawn from them afterwards starts from the offset positions.
    ''' </summary>
    Friend Sub DrawLiningFlaredFrontHemline(ByRef FacingBotPt As Point2d, ByRef FArmDepth As Point2d, ByRef SideHem As Point2d, ByRef FinLength As Double)
        
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        HemAllowance = udtSetting.SeamAll
        'draw vertival seam
        dpP0.X = 0
        ' FinLength is the centre-front hem Y, and the allowance runs HemAllowance below it.
        dpP0.Y = FinLength - HemAllowance
        dpP1.X = FacingBotPt.X - udtSetting.SeamAll
        dpP1.Y = FacingBotPt.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FacingBotPt.X - udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = FacingBotPt.X - udtSetting.SeamAll
        dpP1.Y = FacingBotPt.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        gActiveCAD.SetLayer(-1, 177)
        gActiveCAD.SetColor(-1, colFacingSideFront)
        ' P0 and P1 must be found before either end point is moved, because the two LinePt calls
        ' below overwrite FArmDepth and SideHem in turn.
        Locate(FArmDepth, SideHem, udtSetting.SeamAll, P0)
        Locate(SideHem, FArmDepth, udtSetting.SeamAll, P1)
        LinePt(FArmDepth, P0, udtSetting.SeamAll, -gdRAngle, FArmDepth)
        LinePt(SideHem, P1, udtSetting.SeamAll, gdRAngle, SideHem)
        ' P0 is reused here. It now holds the point at a negative HemAllowance distance along the
        ' line from the already moved SideHem toward the moved FArmDepth.
        Locate(SideHem, FArmDepth, -HemAllowance, P0)
        DrawHemlineSeam(SideHem, P0)
        dpP0.X = FacingBotPt.X + udtSetting.SeamAll
        dpP0.Y = FinLength - HemAllowance
        dpP1.X = FacingBotPt.X
        dpP1.Y = FinLength - HemAllowance
        DrawHemlineSeamCurve(dpP0, dpP1, P0)
        dpP0.X = FacingBotPt.X + udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = FacingBotPt.X + udtSetting.SeamAll
        dpP1.Y = FacingBotPt.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
    End Sub

    Friend Sub DrawLiningPrincessFrontSkirt(ByRef FUDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        
        ' Case Else sends every sweep other than 1 or 3 to the flared princess routine, including
        ' values that the plain skirt routines ignore. Drawn as the garment's front (component
        ' Bodice), they give the dart legs and each panel's hem allowance, on 100 and 102; the
        ' panels then go to the lining pieces' layers.
        Dim iComponent As Integer = giComponentFlag
        giComponentFlag = eComponent.Bodice
        Select Case udtStyle.HemlineSweep
            Case 1, 3	'straight flare, slightly flared
                SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
            Case Else
                SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
        End Select
        giComponentFlag = iComponent
        MoveSkirtToLining(100, colUFront, idFacingFront, colFacingFront)
        MoveSkirtToLining(102, colUSFront, idFacingSideFront, colFacingSideFront)
    End Sub

    ''' <summary>
    ''' Moves a skirt panel drawn on a garment layer to a lining layer. Its outline takes the lining's
    ''' colour, so AddSeams finds it with the lining piece; hemlines and markings keep theirs.
    ''' </summary>
    Private Sub MoveSkirtToLining(lLayerNum As Integer, lLayerColor As Color, lNewLayer As Integer, lNewColor As Color)
        Dim lEntity As Long = -1
        Dim bReturnVal As Boolean = gActiveCAD.DeSelectAll
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, lLayerColor, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll AndAlso gActiveCAD.FirstSelected(lEntity)
        Do While bReturnVal
            gActiveCAD.SetColor(lEntity, lNewColor)
            bReturnVal = gActiveCAD.NextSelected(lEntity)
        Loop
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        ChangeJumpsuitLayers(lLayerNum, lNewLayer)
    End Sub

    Friend Sub LiningStraightSkirtBack(ByRef BSideWaist As Point2d, ByVal BHip As Double)
        
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        
        If udtStyle.WaistFit = 3 Then
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
        End If
        ' For garment type 1, markings run along the hip line from the back edge at X =
        ' -gdBodyWidth to the side hip.
        If giGarmentType = 1 Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideHip.Y
            DrawMarkings(dpP0, BSideHip)
        End If
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        If BSideHem.Y >= -udtSetting.LBDartLength Then 	'draw straight hemline
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                ' For the back, side 0 uses > where the front side 0 uses <, because the two
                ' pieces are drawn facing opposite ways.
                Select Case giBBodySide
                    Case 0
                        If BSideWaist.X > BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Case 1
                        If BSideWaist.X < BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                End Select
            Else
                AddLineBP(BSideWaist, BSideHem)
            End If
        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            BSideHem.Y = BSideHip.Y
            Select Case giBBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X > BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X < BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select
        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If
            Select Case giBBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X > BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X < BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select
        Else
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Select Case giBBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        ' In the below-hip case, this test compares with dpP1.X, which equals
                        ' BSideHip.X, and has no 0.1 tolerance.
                        If BSideWaist.X > dpP1.X Then
                            AddLineBP(BSideWaist, BSideHip)
                        Else
                            AddArcBP(BSideWaist, dpP1, BSideHip)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHip)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X < dpP1.X Then
                            AddLineBP(BSideWaist, BSideHip)
                        Else
                            AddArcBP(BSideWaist, dpP1, BSideHip)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHip)
                    End If
            End Select
            If udtStyle.SsBoxPleat Then
                DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
            Else
                AddLineBP(BSideHip, BSideHem)
            End If
        End If
        SkirtBackHemShapes(CbHem, BSideHem)
        ' The kick pleat is placed at the side hem level.
        If udtStyle.BKickPleat Then 'draw kick pleat
            DrawBackKickPleat(BSideHem.Y)
        End If
    End Sub

    Friend Sub LiningFlaredSkirtBack(ByRef CbHem As Point2d, ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)
        
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        
        If udtSetting.FlareDepth = 0 Then
            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    LinePt(BSideWaist, BSideHem, LegLength, -dAngle, BSideHem)
            End Select
            AddLineBP(BSideWaist, BSideHem)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BMidHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select
            AddLineBP(BMidHip, BSideHem)
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BSideHip)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    LinePt(BSideHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select
            AddLineBP(BSideHip, BSideHem)
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BSideHip)
            Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BMidHip)
            AddLineBP(BSideHip, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BMidHip, dpP1)
            Select Case giBBodySide
                Case 0
                    LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select
            AddLineBP(BMidHip, BSideHem)
        End If
        
        ' The back hem curve passes through a point 3 to the right of the centre-back hem. The
        ' curve length plus gdBHemlineExt is kept in gdBHemline.
        dpP1.X = CbHem.X + 3
        dpP1.Y = CbHem.Y
        DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then  'draw seams
            DrawSheathFlaredBackHemline(BSideWaist, BSideHem, CbHem.Y)
        End If
        If udtStyle.BKickPleat Then	'draw kick pleat
            DrawBackKickPleat(CbHem.Y)
        End If
    End Sub

    Friend Sub LiningStraightSkirtFront(ByVal FacingBotPt As Point2d, ByVal FSideWaist As Point2d, ByVal FHip As Double)
        
        gActiveCAD.SetLayer(-1, 177)
        gActiveCAD.SetColor(-1, colFacingSideFront)
        
        ' With WaistFit 3 the hip point is placed straight below the side waist, giving a vertical
        ' side seam. Only fits 1 and 2 get the intersection recalculation and the curve test
        ' further down.
        If udtStyle.WaistFit = 3 Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
        End If
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' The branches are tested in order, so a hem at or above the dart length never reaches the
        ' hip-depth tests. Y values are negative, so >= means at or above.
        If FSideHem.Y >= -udtSetting.LFDartLength Then 	'draw straight hemline
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                ' With WaistFit 3, FSideHem keeps the value set by CalcFrontSkirtHemline.
                CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            End If
            ' Body sides 0 and 1 are mirror images, so the comparison flips between < and >. The
            ' seam is a straight line when the hem lies outward of the waist or within 0.1 of it
            ' in X. For example, waist X -7.00 and hem X -7.05 differ by 0.05 and are joined by a
            ' line. Otherwise an arc is drawn.
            Select Case giFBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            ' The middle arc point is placed 0.25 above the hem end at the same X.
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X > FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select
        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            FSideHem.Y = FSideHip.Y
            Select Case giFBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X > FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select
        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            End If
            Select Case giFBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X > FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select
        Else
            ' The hem lies below the hip, so the seam is drawn in two parts: waist to hip, as an
            ' arc or a line, and then hip to hem.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Select Case giFBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHip.X Then
                            AddLineBP(FSideWaist, FSideHip)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHip)
                        Else
                            AddArcBP(FSideWaist, dpP1, FSideHip)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHip)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X > FSideHip.X Then
                            AddLineBP(FSideWaist, FSideHip)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHip)
                        Else
                            AddArcBP(FSideWaist, dpP1, FSideHip)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHip)
                    End If
            End Select
            ' When a side box pleat is chosen, it replaces the straight hip-to-hem segment.
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If
        End If
        ' The hem shapes are drawn last because they need the final FSideHem set by the branches
        ' above.
        LiningSkirtFrontHemShapes(FacingBotPt, CfHem, FSideHem)
    End Sub

    Friend Sub LiningFlaredSkirtFront(ByRef FacingBotPt As Point2d, ByRef CfHem As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)
        
        GetExtensions(FExtension, BExtension)
        gActiveCAD.SetLayer(-1, 177)
        gActiveCAD.SetColor(-1, colFacingSideFront)
        
        ' FlareDepth sets where the flare begins. At 0 it begins at the waist. Below the hip depth
        ' it begins at a point found along the waist-to-hip arc. At the hip depth it begins at the
        ' hip. Deeper than that, it begins straight below the hip after FlareDepth - HipDepth.
        ' Zero is tested first, so it never reaches the "less than" branch.
        If udtSetting.FlareDepth = 0 Then
            dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
            LegLength = LINELENGTH(FSideWaist, FSideHem)
            Select Case giFBodySide
                Case 0
                    LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Case 1
                    LinePt(FSideWaist, FSideHem, LegLength, dAngle, FSideHem)
            End Select
            AddLineBP(FSideWaist, FSideHem)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FMidHip)
            dpP1.X = FMidHip.X
            dpP1.Y = FMidHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FMidHip)
            ' The reference point is straight below the flare start at hem level, so the leg is
            ' vertical before it is turned. LegLength is then the vertical drop. For example, a
            ' start at Y -4 and a hem at Y -22 give a leg of 18.
            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            ' The sign of dAngle flips between body sides to mirror the piece. FSideHem is
            ' replaced by the end of the turned leg.
            Select Case giFBodySide
                Case 0
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            AddLineBP(FMidHip, FSideHem)
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FSideHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            AddLineBP(FSideHip, FSideHem)
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            ' A positive FlareDepth - HipDepth is measured from the hip toward the hem, and the
            ' result is the point where the flare starts.
            Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FMidHip)
            AddLineBP(FSideHip, FMidHip)
            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            AddLineBP(FMidHip, FSideHem)
        End If
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        DrawHemline(CfHem, FacingBotPt)
        ' FNeckline 29 also draws a line from the extension at the waist down to the centre-front
        ' hem.
        If udtStyle.FNeckline = 29 Then
            dpP0.X = FExtension
            dpP0.Y = 0
            AddLineBP(dpP0, CfHem)
        End If
        gActiveCAD.SetLayer(-1, 177)
        gActiveCAD.SetColor(-1, colFacingSideFront)
        ' The hem curve leaves the facing bottom through a point 0.25 to its left.
        dpP1.X = FacingBotPt.X - 0.25
        dpP1.Y = FacingBotPt.Y
        DrawHemlineCurve(FacingBotPt, dpP1, FSideHem)
        ' A SeamAll of 0 or less draws no hem allowance.
        If udtSetting.SeamAll > 0 Then
            DrawLiningFlaredFrontHemline(FacingBotPt, FSideWaist, FSideHem, CfHem.Y)
        End If
        
    End Sub

    Friend Sub LiningSkirtFrontHemShapes(ByRef FacingBotPt As Point2d, ByRef CfHem As Point2d, ByRef FSideHem As Point2d)
        
        ' Only the zipper closure takes its extension from GetExtensions. Every other closure uses
        ' the negated bust point.
        Select Case udtStyle.UClosure
            Case 11	'Zipper
                GetExtensions(FExtension, BExtension)
            Case Else
                FExtension = -udtMeas.BustPoint
        End Select
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' A rounded hem starts at the facing bottom. Any other shape starts on the centre-front
        ' line at hem level.
        If udtStyleText.HemShape = "Rounded" Then
            dpP0.X = FacingBotPt.X
            dpP0.Y = FacingBotPt.Y
        Else
            dpP0.X = 0
            dpP0.Y = CfHem.Y
        End If
        ' A centre-front extension or a tummy adjustment turns the hem into an arc through a point
        ' 0.25 left of centre front, and the hem length is then an arc length, not a line length.
        If udtSetting.CfExtension <> 0 Or udtSetting.TummyAdj > 0 Then
            dpP1.X = -0.25
            dpP1.Y = CfHem.Y
            AddArcBP(dpP0, dpP1, FSideHem)
            gdFHemline = LENGTHOFARC(FSideHem, dpP1, CfHem) + gdFHemlineExt
        Else
            If udtStyleText.HemlineTreatment = "None" Then
                If udtStyleText.HemShape = "Rounded" Then
                    gActiveCAD.SetLayer(-1, 177)
                    gActiveCAD.SetColor(-1, colFacingSideFront)
                    AddLineBP(FacingBotPt, FSideHem)
                Else
                    Select Case udtStyle.UClosure
                        Case 11	'Zipper
                            dpP0.X = FExtension
                            dpP0.Y = 0
                            ' CfHem is ByRef, so moving it to X = -FExtension and lowering it by
                            ' FrontHemDepth changes the caller's point. The length stored in
                            ' gdFHemline below is then measured to this moved point.
                            CfHem.X = -FExtension
                            CfHem.Y = CfHem.Y - udtSetting.FrontHemDepth
                            AddLineBP(dpP0, CfHem)
                            dpP0.X = -FExtension
                            dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                            AddLineBP(CfHem, FSideHem)
                        Case Else
                            gActiveCAD.SetLayer(-1, 129)
                            gActiveCAD.SetColor(-1, colFacingFront)
                            DrawHemline(dpP0, FacingBotPt)
                            gActiveCAD.SetLayer(-1, 177)
                            gActiveCAD.SetColor(-1, colFacingSideFront)
                            DrawHemline(FacingBotPt, FSideHem)
                    End Select
                End If
            Else
                AddLineBP(dpP0, FSideHem)
            End If
            gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt
        End If
        ' Hem allowances are drawn here only when all of these hold: no zipper, SeamAll above 0,
        ' no hemline treatment, no extension or tummy adjustment, and a hem that is not rounded.
        If udtStyle.UClosure <> 11 Then
            If udtSetting.SeamAll > 0 Then
                If udtStyleText.HemlineTreatment = "None" Then
                    If udtSetting.CfExtension <> 0 Or udtSetting.TummyAdj > 0 Then
                        'do nothing
                    Else
                        If udtStyleText.HemShape <> "Rounded" Then
                            DrawLiningStraightFrontHemline(FacingBotPt, FSideHem)
                        End If
                    End If
                End If
            End If
        End If
        
    End Sub

End Module
