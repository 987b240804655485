' Draws the front and back princess-line straight skirt pieces of a sheath garment. It picks the
' hem point from the garment type, component and hem shape, then places the dart end and centre
' hem. Next it draws the side seam from waist through hip to hem as lines or arcs, and finishes
' with trains and hem shapes. Both routines fill shared module-level points (side hip, side hem,
' dart point, centre hem, dpP0/dpP1) that later steps read, so the steps must run in their written
' order. Y runs negative below the waist, so the hip sits at -HipDepth and a larger Y means higher
' up.
Partial Module modSheathSkirts

    'Draws the front view of a straight skirt

    Friend Sub SheathPrincessStraightSkirtFront(ByVal WaistRightDart As Point2d,
    ByVal WaistLeftDart As Point2d, ByVal DartPoint As Point2d, ByVal FSideWaist As Point2d, FHip As Double)
        ' Receives the hem point from the hemline or fishtail helpers. For a wedding gown whose
        ' component flag is not 1 to 3 or 5, no helper runs and it stays as newly constructed.
        Dim pHemTemp As Point2d = New Point2d

        ' The side placket style is drawn entirely by its own routine, with fixed argument 102 and
        ' the front colour collection, so nothing below runs for it.
        If udtStyleText.UStyle = "Side Placket" Then
            Call SheathStraightSkirtFrontForSidePlacket(FSideWaist, FHip, 102, colUSFront)
            Exit Sub
        End If

        ' WaistFit 2 puts the side hip and side hem straight below the side waist, which gives a
        ' vertical side seam with the hem at SideFrontFinLength. Other fits set the side hip to x
        ' = -FHip and leave FSideHem untouched here.
        If udtStyle.WaistFit = 2 Then
            FSideHip.X = FSideWaist.X : FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X : FSideHem.Y = SideFrontFinLength
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
        End If
        ' Wedding gowns (type 3) choose the hem by component. Flags 1 to 3 always use the computed
        ' hemline, and flag 5 uses the fishtail hem only when HemShape is 8. Other garment types
        ' choose by HemShape alone.
        Select Case giGarmentType
            Case 3 '"Wedding Gown")
                Select Case giComponentFlag
                    Case 1 To 3
                        Call CalcFrontSkirtHemline(pHemTemp, FSideHip, FSideHem)
                    Case 5
                        Select Case udtStyle.HemShape
                            Case 8 'Fishtail skirt
                                Call GetFrontFishTailHem(pHemTemp, FSideHem)
                            Case Else
                                Call CalcFrontSkirtHemline(pHemTemp, FSideHip, FSideHem)
                        End Select
                End Select 'giComponentFlag

            Case Else 'waist length garments
                Select Case udtStyle.HemShape
                    Case 8 'Fishtail skirt
                        Call GetFrontFishTailHem(pHemTemp, FSideHem)
                    Case Else
                        Call CalcFrontSkirtHemline(pHemTemp, FSideHip, FSideHem)
                End Select
        End Select 'giGarmentType

        'Find the front dart placement point
        FLDartPoint.X = DartPoint.X : FLDartPoint.Y = -udtSetting.LFDartLength
        ' Without a train (ULength not 4), the centre hem sits straight below the dart at hem
        ' level. If the hem is higher than the dart end, the dart is cut to stop 0.5 above the
        ' hem. Example: hem Y -20, dart length 22 gives -20 > -22, so the dart end moves to -19.5.
        If udtStyle.ULength <> 4 Then
            FCenterHem.X = FLDartPoint.X : FCenterHem.Y = pHemTemp.Y
            If pHemTemp.Y > -udtSetting.LFDartLength Then FLDartPoint.Y = pHemTemp.Y + 0.5
        Else 'user wants a train
            ' With a train, only wedding gowns place the centre hem here, so other garment types
            ' keep whatever FCenterHem already holds.
            If giGarmentType = 3 Then
                Select Case udtStyle.FWaistStyle
                    Case 1
                        FCenterHem.X = FLDartPoint.X : FCenterHem.Y = pHemTemp.Y
                        If pHemTemp.Y > -udtSetting.LFDartLength Then FLDartPoint.Y = pHemTemp.Y + 0.5
                    Case 2, 3
                        ' For waist styles 2 and 3 the helper finds where the dart meets the hem.
                        ' The centre hem takes that Y, and the dart is shortened to 0.5 above it
                        ' only when gbFDartHemInt is True.
                        Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, pHemTemp, FSideHem, FDartPt)
                        FCenterHem.X = FLDartPoint.X 'horizontal from end of dart to center back
                        FCenterHem.Y = FDartPt.Y
                        If gbFDartHemInt = True Then FLDartPoint.Y = FDartPt.Y + 0.5
                End Select
            End If
        End If

        ' Layer 7 carries the outline drawn below, and the seated markings switch back to it after
        ' using layer 1.
        Call GetLayer(iLayerNum, colLayerColor, 7)

        'Find the side hip and side hem points then draw the hem
        If FSideHem.Y >= -udtSetting.LFDartLength Then
            ' This first branch handles a side hem at or above the dart end, and the side hem
            ' point is recalculated before anything is drawn.
            Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            ' Fits 1 and 3 draw a straight seam when the waist lies left of the hem or within 0.1
            ' of it, otherwise an arc through a point 0.25 above the hem. Example: waist x -9 and
            ' hem x -10 differ by 1, so the seam becomes an arc through (-10, hemY+0.25).
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Waist darts taken out linearly
                If FSideWaist.X < FSideHem.X Then
                    ' The Y test avoids drawing a seam when waist and hem share the same height.
                    If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 'The length at the waist and Hem is about the same.
                        If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
            End If
        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            ' A hem exactly at hip depth uses the same line and arc rules, but the side hem point
            ' is not recalculated first.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Waist darts taken out linearly
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 'The length at the waist and Hem is about the same.
                        If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
            End If
        Else
            ' A hem between the dart end and the hip is recalculated and drawn as one seam, like
            ' the first branch.
            If FSideHem.Y > -udtSetting.HipDepth Then
                Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Waist darts taken out linearly
                    If FSideWaist.X < FSideHem.X Then
                        If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 'The length at the waist and Hem is about the same.
                            If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    End If
                Else
                    If FSideWaist.Y <> FSideHem.Y Then AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                ' A hem below the hip gets a two-part seam: waist to hip (a line, or an arc bowing
                ' through 0.25 above the hip), then hip to hem. The 0.1 closeness test still
                ' compares the hem x, not the hip x.
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Waist darts taken out linearly
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 'The length at the waist and Hem is about the same.
                            AddLineBP(FSideWaist, FSideHip)
                        Else
                            AddArcBP(FSideWaist, dpP1, FSideHip)
                        End If
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If
                ' With a box pleat, the helper draws the hip-to-hem part in place of the plain
                ' line.
                If udtStyle.SsBoxPleat = True Then
                    Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If
        End If

        'added 2 nov 2005  'Draw the dart center markings
        If udtMeas.SeatedFigure = True And udtStyle.ULength <> 4 Then 'draw the markings
            ' Markings are drawn only for a seated figure without a train, and only when the
            ' finished length exceeds hip depth by more than 4. HipDepth 9 qualifies with
            ' FinLength 13.5 but not 13.
            If udtSetting.FinLength > udtSetting.HipDepth + 4 Then
                Call GetLayer(iLayerNum, colLayerColor, 1)
                dpP0.X = 0.0 : dpP0.Y = FSideHip.Y
                dpP1.X = FLDartPoint.X : dpP1.Y = FSideHip.Y
                Call DrawDartCenter(dpP0, dpP1)
                dpP0.X = FLDartPoint.X : dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = 0.0 : dpP1.Y = FSideHip.Y + 0.5
                Call DrawMarkings(dpP0, dpP1)
                dpP0.X = FLDartPoint.X : dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = 0.0 : dpP1.Y = FSideHip.Y - 0.5
                Call DrawMarkings(dpP0, dpP1)
                Call GetLayer(iLayerNum, colLayerColor, 7)
                dpP0.X = FLDartPoint.X : dpP0.Y = FSideHip.Y
                ' The crotch tuck runs from the dart x at hip level to the side hip and is drawn
                ' back on the outline layer.
                Call DrawSkirtCrotchTuck(dpP0, FSideHip)
            End If
        End If

        ' Hem shapes come last because they use the centre hem, dart point and side points set
        ' above. A cut-on train is added before the hem shapes when TrainStyle is 1.
        Select Case giGarmentType
            Case 3
                If udtStyle.ULength = 4 Then
                    Call SkirtFrontPrincessHemShapes(pHemTemp, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                Else
                    Select Case udtStyle.TrainStyle
                        Case 1
                            ' Wedding gowns with TrainStyle 1 draw the train and hem shapes only
                            ' when ULength is 3. Any other length with TrainStyle 1 draws no hem
                            ' shapes at all.
                            If udtStyle.ULength = 3 Then 'upper length at the hip line
                                If giGarmentType = 3 Then  'wedding gown
                                    Call CutOnTrainPrincessFront(pHemTemp, FCenterHem, FSideHem)
                                    Call SkirtFrontPrincessHemShapes(pHemTemp, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                                End If
                            End If
                        Case Else
                            Call SkirtFrontPrincessHemShapes(pHemTemp, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                    End Select
                End If
            ' Non-wedding garments always draw hem shapes, adding the cut-on train first for
            ' TrainStyle 1.
            Case Else
                'giGarmentType <> 3 'one piece
                Select Case udtStyle.TrainStyle
                    Case 1
                        Call CutOnTrainPrincessFront(pHemTemp, FCenterHem, FSideHem)
                        Call SkirtFrontPrincessHemShapes(pHemTemp, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                    Case Else
                        Call SkirtFrontPrincessHemShapes(pHemTemp, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                End Select
        End Select

    End Sub 'SheathPrincessStraightSkirtFront

    ''' <summary>
    ''' Mirrors the front with these differences: side hip x comes from body width, kick pleats may
    ''' be drawn, the outline goes on layer 8, and x comparisons are reversed. A hem below the hip
    ''' gets a notch, no seated markings are drawn, and yoked hem shapes are skipped.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtBack(ByVal BLDartPoint As Point2d, ByVal WaistRightDart As Point2d,
    ByVal WaistLeftDart As Point2d, ByVal BSideWaist As Point2d, BHip As Double)
        Dim pHemTemp As Point2d = New Point2d

        ' The side placket back has its own routine, with argument 105 and the back colour
        ' collection.
        If udtStyleText.UStyle = "Side Placket" Then
            Call SheathStraightSkirtBackForSidePlacket(BSideWaist, BHip, 105, colUSBack)
            Exit Sub
        End If

        ' For WaistFit 2 the back side hem starts at Y 0.0, the waist line, instead of a finished
        ' length as on the front.
        If udtStyle.WaistFit = 2 Then
            BSideHip.X = BSideWaist.X : BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X : BSideHem.Y = 0.0
        Else
            ' The back hip x is measured as the body width minus BHip. Example: gdBodyWidth 20 and
            ' BHip 9 give hip x -11.
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If

        ' Kick pleats are drawn only in the non-fishtail branches. Waist-length garments switch to
        ' layer 2 first, while bridesmaid (flag 5) draws the pleat on the current layer and only
        ' when the lower style is not "Yoked".
        Select Case giGarmentType
            Case 3 '"Wedding Gown")
                Select Case giComponentFlag
                    Case 1 To 3
                        Call CalcBackSkirtHemline(pHemTemp, BSideHip, BSideHem)

                    Case 5 'bridesmaid
                        Select Case udtStyle.HemShape
                            Case 8 'Fishtail skirt
                                Call GetBackFishTailHem(pHemTemp, BSideHem)
                            Case Else
                                Call CalcBackSkirtHemline(pHemTemp, BSideHip, BSideHem)
                                If udtStyleText.LStyle <> "Yoked" Then
                                    If udtStyle.BKickPleat = True Then Call DrawBackKickPleat(BSideHem.Y)
                                End If
                        End Select
                End Select  'giComponentFlag

            Case Else 'waist length garments
                Select Case udtStyle.HemShape
                    Case 8 'Fishtail skirt
                        Call GetBackFishTailHem(pHemTemp, BSideHem)
                    Case Else
                        Call CalcBackSkirtHemline(pHemTemp, BSideHip, BSideHem)
                        Call GetLayer(iLayerNum, colLayerColor, 2)
                        If udtStyle.BKickPleat = True Then Call DrawBackKickPleat(BSideHem.Y)
                End Select
        End Select 'giGarmentType

        'Find the back dart placement point
        BLDartPoint.X = BLDartPoint.X : BLDartPoint.Y = -udtSetting.LBDartLength
        ' The dart end and centre hem follow the same rules as the front, using LBDartLength. With
        ' a train, only wedding gowns set the centre hem.
        If udtStyle.ULength <> 4 Then
            BCenterHem.X = BLDartPoint.X : BCenterHem.Y = pHemTemp.Y
            If pHemTemp.Y > -udtSetting.LBDartLength Then BLDartPoint.Y = pHemTemp.Y + 0.5
        Else 'user wants a train
            If giGarmentType = 3 Then
                Select Case udtStyle.BWaistStyle
                    Case 1
                        BCenterHem.X = BLDartPoint.X : BCenterHem.Y = pHemTemp.Y
                        If pHemTemp.Y > -udtSetting.LBDartLength Then BLDartPoint.Y = pHemTemp.Y + 0.5
                    Case 2, 3
                        ' The back intersection uses the left waist dart, and the dart is
                        ' shortened only when gbBDartHemInt is True.
                        Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, pHemTemp, BSideHem, BDartPt)
                        BCenterHem.X = BLDartPoint.X 'horizontal from end of dart to center back
                        BCenterHem.Y = BDartPt.Y
                        If gbBDartHemInt = True Then BLDartPoint.Y = BDartPt.Y + 0.5
                End Select
            End If
        End If

        ' Layer 8 holds the back outline.
        Call GetLayer(iLayerNum, colLayerColor, 8)

        'Find the side hip and side hem points then draw the hem
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            ' The back reverses the front's test, so a straight seam is drawn when the waist x is
            ' greater than the hem x. This branch also draws without the equal-height check.
            Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Waist darts taken out linearly
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 'The length at the waist and Hem is about the same.
                        AddLineBP(BSideWaist, BSideHem)
                    Else
                        dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
            End If
        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            ' At hip depth the straight cases end at BSideHip while the arc case ends at BSideHem.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Waist darts taken out linearly
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 'The length at the waist and Hem is about the same.
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
            End If
        Else
            If BSideHem.Y > -udtSetting.HipDepth Then
                ' A hem between the dart end and the hip is recalculated first, then drawn with
                ' the same rules as the first branch.
                Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem) 'Find the side hip
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then 'Waist darts taken out linearly
                    If BSideWaist.X > BSideHem.X Then
                        AddLineBP(BSideWaist, BSideHem)
                    Else
                        If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 'The length at the waist and Hem is about the same.
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    End If
                Else
                    If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)
                End If
            Else
                ' Below the hip, a waist right of the hip point, or WaistFit 2, gives a straight
                ' waist-to-hip seam. All other cases arc through 0.25 above the hip.
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                If BSideWaist.X > dpP1.X Then
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    If udtStyle.WaistFit = 2 Then
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        AddArcBP(BSideWaist, dpP1, BSideHip)
                    End If
                End If
                ' The notch marks the side hip with a short stroke 0.25 toward negative x.
                dpP1.X = BSideHip.X - 0.25 : dpP1.Y = BSideHip.Y
                Call DrawNotch(BSideHip, dpP1)
                ' With a box pleat, the helper draws the hip-to-hem part in place of the plain
                ' line.
                If udtStyle.SsBoxPleat = True Then
                    Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
                Else
                    AddLineBP(BSideHip, BSideHem)
                End If
            End If
        End If

        ' Back hem shapes pass the waist darts in left-then-right order, the reverse of the front.
        Select Case giGarmentType
            Case 3
                If udtStyle.ULength = 4 Then
                    Call SkirtBackPrincessHemShapes(pHemTemp, BCenterHem, WaistLeftDart, WaistRightDart,
                   BLDartPoint, BSideHip, BSideHem)
                Else
                    Select Case udtStyle.TrainStyle
                        ' For wedding gowns with TrainStyle 1, only ULength 3 draws the train and
                        ' hem shapes.
                        Case 1 'cut-on train
                            If giGarmentType = 3 Then  'wedding gown
                                If udtStyle.ULength = 3 Then ' lower length at the hip
                                    Call CutOnTrainPrincessBack(pHemTemp, BCenterHem, BSideHem)
                                    Call SkirtBackPrincessHemShapes(pHemTemp, BCenterHem, WaistLeftDart, WaistRightDart,
                                       BLDartPoint, BSideHip, BSideHem)
                                End If
                            End If
                        Case Else
                            If giGarmentType = 3 Then  'wedding gown
                                ' A wedding gown with ULength 3 and a "Yoked" lower style gets no
                                ' back hem shapes.
                                If udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
                                    'don't draw yoke hem shapes
                                Else
                                    Call SkirtBackPrincessHemShapes(pHemTemp, BCenterHem, WaistLeftDart, WaistRightDart,
                                  BLDartPoint, BSideHip, BSideHem)
                                End If
                            End If
                    End Select
                End If

            Case Else 'not a wedding gown
                ' Non-wedding garments always draw back hem shapes, adding the cut-on train first
                ' for TrainStyle 1.
                Select Case udtStyle.TrainStyle
                    Case 1
                        Call CutOnTrainPrincessBack(pHemTemp, BCenterHem, BSideHem)
                        Call SkirtBackPrincessHemShapes(pHemTemp, BCenterHem, WaistLeftDart, WaistRightDart,
                   BLDartPoint, BSideHip, BSideHem)
                    Case Else
                        Call SkirtBackPrincessHemShapes(pHemTemp, BCenterHem, WaistLeftDart, WaistRightDart,
                       BLDartPoint, BSideHip, BSideHem)
                End Select
        End Select 'giGarmentType
    End Sub 'SheathPrincessStraightSkirtBack

End Module 'modSheathSkirts
