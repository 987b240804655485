''' <summary>
''' Draws the skirt part of sheath pattern pieces, front and back, by placing side-hip, side-hem and
''' center-hem points and adding lines, arcs and markings to the active CAD drawing. The four Draw
''' dispatchers read the global style settings (ULength, UStyle, LStyle, HemlineSweep) and pick a
''' straight or flared builder. The two non-princess dispatchers also set the module-level FSideHip
''' or BSideHip, and the non-princess builders read it, so a dispatcher has to run first. Y is zero
''' at the waist and falls below zero going down, so the hip sits at -HipDepth and hem values are
''' more negative. Intermediate points live in shared module fields such as dpP1, dAngle, LegLength
''' and FrontFinLength, so one call can read a value that an earlier call left behind.
''' </summary>
Module modCollectionsSheathsSkirts

    ''' <summary>
    ''' Layer colour read by the GetLayer calls in the princess builders. Methods that take a
    ''' colLayerColor parameter use that parameter instead, because it hides this field.
    ''' </summary>
    Private colLayerColor As Drawing.Color

    ''' <summary>
    ''' Filled by GetExtensions in the flared front builder. FExtension becomes the X where the line
    ''' for neckline style 29 starts.
    ''' </summary>
    Private FExtension As Double = 0.0#
    Private BExtension As Double = 0.0#
    ''' <summary>
    ''' Hem intersection points returned by GetFrontDartPointHemInt and GetBackDartPointHemInt when
    ''' ULength is 4 and the waist style is 2 or 3. Their Y becomes the center-hem Y under the dart.
    ''' </summary>
    Private FDartPt As Point2d
    Private BDartPt As Point2d
    Private FCenterHem As Point2d
    Private BCenterHem As Point2d
    ''' <summary>
    ''' Hem ends of the side panel under the princess dart in the flared princess builders. Each
    ''' starts at the dart X and the finished length, is swung by dAngle, and then has its Y snapped
    ''' to CfHem or CbHem.
    ''' </summary>
    Private SideFrontHem As Point2d
    Private SideBackHem As Point2d
    Private PleatSidePt As Point2d
    Private SideFLDartPoint As Point2d
    Private SideBLDartPoint As Point2d
    Private FSideWaist As Point2d
    ''' <summary>
    ''' Scratch points shared by every builder for arc middle points, marking ends and hem control
    ''' points. Each use sets them right before the call that reads them.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' Lower dart tips. Each starts at the dart X and at -LFDartLength or -LBDartLength, and is
    ''' lifted to 0.5 above the hem when the hem is shorter than the dart.
    ''' </summary>
    Private FLDartPoint As Point2d
    Private BLDartPoint As Point2d
    ''' <summary>
    ''' Point where the flare begins in the flared non-princess builders. It lies on the
    ''' waist-to-hip curve or on the hip-to-hem line, depending on FlareDepth.
    ''' </summary>
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    ''' <summary>
    ''' Front side-hip point. DrawCollectionsSheathFrontSkirt sets it for the straight and flared
    ''' builders, and the princess builders set it themselves.
    ''' </summary>
    Private FSideHip As Point2d
    ''' <summary>
    ''' Distance handed to LinePt together with dAngle. It is always measured from the leg being
    ''' swung, so the swung point stays that far from the pivot.
    ''' </summary>
    Private LegLength As Double = 0.0#
    ''' <summary>
    ''' Center hem points as left by the skirt hemline routines. The flared princess back builder
    ''' later moves CbHem to center back at the finished length.
    ''' </summary>
    Private CfHem As Point2d
    Private CbHem As Point2d
    ''' <summary>
    ''' Flare angle from INCHtoRAD. Each builder flips its sign by body side so that the hem swings
    ''' outward on both halves.
    ''' </summary>
    Private dAngle As Double = 0.0#
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private BSideHip As Point2d
    Private FArmDepth As Point2d
    Private BSideWaist As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    ''' <summary>
    ''' Set only by the flared princess front builder, to -FinLength minus CfExtension. The straight
    ''' princess front builder reads it as the side hem Y when WaistFit is 2, so it stays 0 until
    ''' the flared builder has run once.
    ''' </summary>
    Private FrontFinLength As Double = 0.0#
    ''' <summary>
    ''' Set by the flared princess back builder. It supplies the panel hem height there and the Y
    ''' that CbHem is moved to.
    ''' </summary>
    Private BackFinLength As Double = 0.0#
    ''' <summary>
    ''' Layer number read by the GetLayer calls in the princess builders. Methods that take
    ''' iLayerNum as a parameter use the parameter instead.
    ''' </summary>
    Private iLayerNum As Integer = 0

    '**********************
    'Front Collections Sheath Straight Skirt
    '**********************
    Friend Sub DrawCollectionsSheathFrontSkirt(ByVal FSideWaist As Point2d, ByVal FHip As Double,
                                     ByVal iLayerNum As Integer, ByVal colLayerColor As Drawing.Color)
        ' Places the module-level FSideHip before either builder runs. On body sides 0 and 2 the
        ' hip sits at X = -FHip. On side 1 it sits at +FHip, and the waist X is made positive to
        ' match. Y is -HipDepth in all three cases. Any other giFBodySide value leaves FSideHip as
        ' it was.
        Select Case giFBodySide
            Case 0, 2
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = Math.Abs(FSideWaist.X)
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        ' ULength 4 or the Stepped Inset Panel upper style always gets the straight skirt.
        ' Otherwise only the Classic lower style draws: straight for HemlineSweep 1, 3 or 4 and
        ' flared for 2. Any other combination draws nothing. The flared builder takes no FHip
        ' because it reads FSideHip set above.
        Select Case udtStyle.ULength
            Case 4
                Call CollectionsSheathStraightSkirtFront(FSideWaist, FHip, iLayerNum, colLayerColor)

            Case Else
                Select Case udtStyleText.UStyle
                    Case "Stepped Inset Panel"
                        Call CollectionsSheathStraightSkirtFront(FSideWaist, FHip, iLayerNum, colLayerColor)

                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Classic"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3, 4
                                        Call CollectionsSheathStraightSkirtFront(FSideWaist, FHip, iLayerNum, colLayerColor)
                                    Case 2
                                        Call CollectionsSheathFlaredSkirtFront(FSideWaist, iLayerNum, colLayerColor)
                                End Select

                        End Select

                End Select

        End Select

    End Sub

    '**********************
    'Back Collections Sheath Straight Skirt
    '**********************
    Friend Sub DrawCollectionsSheathBackSkirt(ByVal BSideWaist As Point2d, ByVal BHip As Double,
                                 ByVal iLayerNum As Integer, ByVal colLayerColor As Drawing.Color)
        ' Back hip X is measured from gdBodyWidth. Side 0 gives -(gdBodyWidth - BHip) and side 1
        ' gives -(gdBodyWidth + BHip). With gdBodyWidth 10 and BHip 4, side 0 puts the hip at X =
        ' -6 and side 1 at X = -14.
        Select Case giBBodySide
            Case 0
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = -udtSetting.HipDepth
            Case 1
                BSideHip.X = -(gdBodyWidth + BHip)
                BSideHip.Y = -udtSetting.HipDepth
        End Select

        ' Same selection as the front, except that UStyle is not checked and both the Classic and
        ' Front Inset Panel lower styles draw. HemlineSweep 2 gives the flared back, 1, 3 and 4
        ' give the straight back, and other values draw nothing.
        Select Case udtStyle.ULength
            Case 4
                Call CollectionsSheathStraightSkirtBack(BSideWaist, BHip, iLayerNum, colLayerColor)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Classic", "Front Inset Panel"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3, 4
                                Call CollectionsSheathStraightSkirtBack(BSideWaist, BHip, iLayerNum, colLayerColor)
                            Case 2
                                Call CollectionsSheathFlaredSkirtBack(BSideWaist, iLayerNum, colLayerColor)
                        End Select

                End Select

        End Select

    End Sub

    '**********************
    'Front Collections Sheath Princess Straight Skirt
    '**********************
    Friend Sub DrawCollectionsSheathPrincessFrontSkirt(ByVal FUDartPoint As Point2d, ByVal WaistRightDart As Point2d,
                                         ByVal WaistLeftDart As Point2d, ByVal FSideWaist As Point2d,
                                         ByVal FHip As Double)

        ' Princess pieces split on HemlineSweep alone. Values 1, 3 and 4 build the straight
        ' version, and every other value, including 0 and 2, builds the flared version. Each call
        ' passes the dart points in the order its builder's parameter list declares them.
        Select Case udtStyle.HemlineSweep
            Case 1, 3, 4
                Call CollectionsSheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
            Case Else
                Call CollectionsSheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
        End Select

    End Sub


    '********************************
    'Back Collections Sheath Princess Straight Skirt
    '********************************
    Friend Sub DrawCollectionsSheathPrincessBackSkirt(ByVal BUDartPoint As Point2d, ByVal WaistRightDart As Point2d,
                                     ByVal WaistLeftDart As Point2d, ByVal BSideWaist As Point2d,
                               ByVal BHip As Double)

        ' Same split as the front princess dispatcher. The flared back builder declares
        ' WaistLeftDart before WaistRightDart, and the call passes them in that order.
        Select Case udtStyle.HemlineSweep
            Case 1, 3, 4
                Call CollectionsSheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
            Case Else
                Call CollectionsSheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the straight front skirt side seam from waist to hem, then the hemline and an optional
    ''' kick pleat, on the layer and colour passed in. The seam's shape depends on where FSideHem
    ''' lands relative to the lower dart length and the hip depth. WaistFit 1 or 3 allows a curved
    ''' waist-to-hip seam, and WaistFit 2 forces a vertical one. FSideHip must already have been set
    ''' by DrawCollectionsSheathFrontSkirt.
    ''' </summary>
    Friend Sub CollectionsSheathStraightSkirtFront(ByVal FSideWaist As Point2d, ByVal FHip As Double,
                                         ByVal iLayerNum As Integer, ByVal colLayerColor As Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        ' WaistFit 2 makes the seam vertical by giving the hip the waist X. For ULength 3 on
        ' garment types 16, 19 and 20, both points take the global gdpFSideWaist X instead. Other
        ' garment types with ULength 3 keep the dispatcher's hip X.
        If udtStyle.WaistFit = 2 Then
            If udtStyle.ULength = 3 Then
                Select Case giGarmentType
                    Case 16, 19, 20
                        FSideWaist.X = gdpFSideWaist.X
                        FSideHip.X = gdpFSideWaist.X
                End Select
            Else
                FSideHip.X = FSideWaist.X
            End If

            FSideHip.Y = -udtSetting.HipDepth

        End If

        ' Everything below reads CfHem and FSideHem as this call leaves them, so no drawing can
        ' move ahead of it.
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

        'Skirt Hem Construction
        '----------------------

        If FSideHem.Y >= -udtSetting.LFDartLength Then

            ' First case: the side hem is at or above the lower dart length, for example
            ' LFDartLength 5 with the side hem at Y = -4. For WaistFit 1 and 3,
            ' CalcFrontSideHemInt receives the three side points, and the seam below uses FSideHem
            ' as that call leaves it.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            End If

            ' Side 0 and 2 pieces have negative X. A straight line is drawn when the waist lies
            ' further out than the hem (smaller X) or the two are within 0.1 of each other.
            ' Otherwise an arc is drawn with its middle point 0.25 above the hem. The Y-equality
            ' test skips a seam whose two ends share a height.
            Select Case giFBodySide
                Case 0, 2
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If FSideWaist.X < FSideHem.X Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If


                ' Side 1 mirrors the test for positive X: a waist X larger than the hem X gives
                ' the straight seam.
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If FSideWaist.X > FSideHem.X Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If


            End Select


        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            ' Second case: the hem sits exactly at hip depth. FSideHem takes FSideHip's Y, so the
            ' seam end and the hip marking share one height.
            FSideHem.Y = FSideHip.Y

            Select Case giFBodySide
                Case 0, 2
                    ' The Teardrop and Diamond inset styles replace the side seam with two lines
                    ' from a point on the side 2 or 3 below the waist. One line rises to Y = 0 at
                    ' 4 or 3 toward center, the other drops to the hip. For a waist at X = -9,
                    ' Teardrop runs from (-9,-2) to (-5,0) and from (-9,-2) to FSideHip.
                    Select Case udtStyleText.UStyle
                        Case "Teardrop Insets"
                            dpP0.X = FSideWaist.X : dpP0.Y = -2.0#
                            dpP1.X = FSideWaist.X + 4.0# : dpP1.Y = 0.0#
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(dpP0, FSideHip)
                        Case "Diamond Insets"
                            dpP0.X = FSideWaist.X : dpP0.Y = -3.0#
                            dpP1.X = FSideWaist.X + 3.0# : dpP1.Y = 0.0#
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(dpP0, FSideHip)
                        Case Else
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                                If FSideWaist.X < FSideHem.X Then
                                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                                Else
                                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                                    AddArcBP(FSideWaist, dpP1, FSideHem)
                                End If
                            Else
                                If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                            End If

                    End Select

                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If FSideWaist.X > FSideHem.X Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If


            End Select

        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            ' Third case: the hem lies between the lower dart length and the hip, for example
            ' LFDartLength 5, HipDepth 8 and a side hem at Y = -6. The seam logic matches the
            ' first case.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            End If

            Select Case giFBodySide
                Case 0, 2
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If FSideWaist.X < FSideHem.X Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If


                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If FSideWaist.X > FSideHem.X Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    Else
                        If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If


            End Select
        Else
            ' Last case: the hem is below the hip. The seam is drawn in two parts, waist to hip
            ' here and hip to hem after this Select, so any curve ends at the hip. With HipDepth
            ' 8, a side hem at Y = -24 lands here.
            Select Case giFBodySide
                Case 0, 2
                    Select Case udtStyleText.UStyle
                        Case "Teardrop Insets"
                            dpP0.X = FSideWaist.X : dpP0.Y = -2.0#
                            dpP1.X = FSideWaist.X + 4.0# : dpP1.Y = 0.0#
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(dpP0, FSideHip)
                        Case "Diamond Insets"
                            dpP0.X = FSideWaist.X : dpP0.Y = -3.0#
                            dpP1.X = FSideWaist.X + 3.0# : dpP1.Y = 0.0#
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(dpP0, FSideHip)
                        Case Else
                            ' The arc's middle point sits 0.25 above the hip, so the curve ends at
                            ' FSideHip, where the hip-to-hem segment begins.
                            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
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


                    End Select

                Case 1
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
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


            ' SsBoxPleat replaces the plain hip-to-hem line with the box-pleat drawing between the
            ' same two points.
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If

        End If

        ' The hip marking is placed after every case, including the short-skirt cases where no
        ' seam reaches the hip.
        Call FilledRectangleMarking(FSideHip)

        ' Pleated Crossover on side 2 ends the hem at X = -FHip/2 at CfHem's height, so FHip 10
        ' gives X = -5. Other sides end it at the global gdpCfHem. Hem allowance is added only
        ' when SeamAll is positive. Stepped Inset Panel uses gdpCfHem on side 2 and the shaped hem
        ' otherwise.
        Select Case udtStyleText.UStyle
            Case "Pleated Crossover"
                Select Case giFBodySide
                    Case 2
                        dpP0.X = -FHip / 2 : dpP0.Y = CfHem.Y
                        DrawHemline(FSideHem, dpP0)
                        If udtSetting.SeamAll > 0.0# Then
                            DrawStraightFrontHemAllowance(True, dpP0, FSideHem)
                        End If
                    Case Else
                        DrawHemline(FSideHem, gdpCfHem)
                        If udtSetting.SeamAll > 0.0# Then
                            DrawStraightFrontHemAllowance(True, gdpCfHem, FSideHem)
                        End If
                End Select

            Case "Stepped Inset Panel"
                Select Case giFBodySide
                    Case 2
                        DrawHemline(FSideHem, gdpCfHem)
                        If udtSetting.SeamAll > 0.0# Then
                            DrawStraightFrontHemAllowance(False, gdpCfHem, FSideHem)
                        End If
                    Case Else
                        SkirtFrontHemShapes(CfHem, FSideHem)
                End Select

            Case Else
                ' For other styles, TrainStyle 1 gives a cut-on train. The exception is garment
                ' types 16, 19 and 20 with ULength 4, which always take the shaped hem. The front
                ' kick pleat, at the center-front hem height, is drawn only in this branch.
                Select Case giGarmentType
                    Case 16, 19, 20
                        If udtStyle.ULength = 4 Then
                            SkirtFrontHemShapes(CfHem, FSideHem)
                        Else
                            Select Case udtStyle.TrainStyle
                                Case 1
                                    CutOnTrainStraightFront(CfHem, FSideHem)
                                Case Else
                                    SkirtFrontHemShapes(CfHem, FSideHem)
                            End Select
                        End If

                    Case Else
                        Select Case udtStyle.TrainStyle
                            Case 1
                                CutOnTrainStraightFront(CfHem, FSideHem)
                            Case Else
                                SkirtFrontHemShapes(CfHem, FSideHem)
                        End Select
                End Select

                If udtStyle.FKickPleat Then
                    DrawFrontKickPleat(CfHem.Y)
                End If

        End Select

    End Sub

    '**********************
    'Back Collections Sheath Straight Skirt
    '**********************
    Friend Sub CollectionsSheathStraightSkirtBack(ByVal BSideWaist As Point2d, ByVal BHip As Double,
                              ByVal iLayerNum As Integer, ByVal colLayerColor As Drawing.Color)

        ' Back counterpart of the straight front builder, drawn on the given layer and colour,
        ' with BSideHip coming from DrawCollectionsSheathBackSkirt. Center back lies at
        ' -gdBodyWidth. On body side 0 the side seam lies at larger X than center back, and on
        ' side 1 at smaller X, so the straight-or-arc tests are reversed relative to the front.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        ' WaistFit 2 gives a vertical seam, as on the front, using gdpBSideWaist for ULength 3 on
        ' garment types 16, 19 and 20. BSideHip.Y is not reset here and keeps the dispatcher's
        ' -HipDepth.
        If udtStyle.WaistFit = 2 Then
            If udtStyle.ULength = 3 Then
                Select Case giGarmentType
                    Case 16, 19, 20
                        BSideWaist.X = gdpBSideWaist.X
                        BSideHip.X = gdpBSideWaist.X
                End Select
            Else
                BSideHip.X = BSideWaist.X
            End If
        End If

        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' The same four hem-height cases as the front, measured against LBDartLength and HipDepth.
        ' In this first case the WaistFit 1 or 3 test wraps the body-side switch instead of
        ' sitting inside each side.
        If BSideHem.Y >= -udtSetting.LBDartLength Then

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then


                ' Side 0 draws a line when the waist X exceeds the hem X, and side 1 when it is
                ' smaller. A gap within 0.1 still gives a line, and anything else gives an arc
                ' with its middle point 0.25 above the hem.
                Select Case giBBodySide
                    Case 0
                        If BSideWaist.X > BSideHem.X Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Case 1
                        If BSideWaist.X < BSideHem.X Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                End Select
            Else
                If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If


        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            BSideHem.Y = BSideHip.Y
            Select Case giBBodySide
                Case 0
                    ' Back Teardrop draws only the drop from the point 2 below the waist to the
                    ' hip. Diamond also adds a line up to Y = 0 at 3 toward center back (X minus
                    ' 3).
                    Select Case udtStyleText.UStyle
                        Case "Teardrop Insets"
                            dpP0.X = BSideWaist.X : dpP0.Y = -2.0#
                            AddLineBP(dpP0, BSideHip)
                        Case "Diamond Insets"
                            dpP0.X = BSideWaist.X : dpP0.Y = -3.0#
                            dpP1.X = BSideWaist.X - 3.0# : dpP1.Y = 0.0#
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(dpP0, BSideHip)
                        Case Else
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                                If BSideWaist.X > BSideHem.X Then
                                    If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                    If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                                Else
                                    dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                                    AddArcBP(BSideWaist, dpP1, BSideHem)
                                End If
                            Else
                                If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                            End If
                    End Select
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If BSideWaist.X < BSideHem.X Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                    End If


            End Select


        ElseIf BSideHem.Y > -udtSetting.HipDepth Then

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If

            Select Case giBBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If BSideWaist.X > BSideHem.X Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                        If BSideWaist.X < BSideHem.X Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                    End If

            End Select
        Else
            ' In the below-hip case the inset styles are tested before the body side, so they
            ' apply to both sides. In the hip-depth case they are tested only for side 0.
            Select Case udtStyleText.UStyle
                Case "Teardrop Insets"
                    dpP0.X = BSideWaist.X : dpP0.Y = -2.0#
                    AddLineBP(dpP0, BSideHip)
                Case "Diamond Insets"
                    dpP0.X = BSideWaist.X : dpP0.Y = -3.0#
                    dpP1.X = BSideWaist.X - 3.0# : dpP1.Y = 0.0#
                    AddLineBP(dpP0, dpP1)
                    AddLineBP(dpP0, BSideHip)
                Case Else
                    ' The straight-or-curve choice compares the waist X with dpP1.X, which equals
                    ' the hip X. This branch has no 0.1 closeness test.
                    dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                    Select Case giBBodySide
                        Case 0
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                                If BSideWaist.X > dpP1.X Then
                                    AddLineBP(BSideWaist, BSideHip)
                                Else
                                    AddArcBP(BSideWaist, dpP1, BSideHip)
                                End If
                            Else
                                AddLineBP(BSideWaist, BSideHip)
                            End If
                        Case 1
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                                If BSideWaist.X < dpP1.X Then
                                    AddLineBP(BSideWaist, BSideHip)
                                Else
                                    AddArcBP(BSideWaist, dpP1, BSideHip)
                                End If
                            Else
                                AddLineBP(BSideWaist, BSideHip)
                            End If


                    End Select

            End Select

            ' SsBoxPleat swaps the hip-to-hem line for the back box pleat between the same points.
            If udtStyle.SsBoxPleat Then
                DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
            Else
                AddLineBP(BSideHip, BSideHem)
            End If

            ' Unlike the front, the back hip marking is placed only when the hem falls below the
            ' hip.
            Call FilledRectangleMarking(BSideHip)

        End If

        ' Same train rule as the front: garment types 16, 19 and 20 with ULength 4 always take the
        ' shaped hem, and elsewhere TrainStyle 1 selects the cut-on train.
        Select Case giGarmentType
            Case 16, 19, 20
                If udtStyle.ULength = 4 Then
                    SkirtBackHemShapes(CbHem, BSideHem)
                Else
                    Select Case udtStyle.TrainStyle
                        Case 1
                            CutOnTrainStraightBack(CbHem, BSideHem)
                        Case Else
                            SkirtBackHemShapes(CbHem, BSideHem)
                    End Select
                End If
            Case Else
                Select Case udtStyle.TrainStyle
                    Case 1
                        CutOnTrainStraightBack(CbHem, BSideHem)
                    Case Else
                        SkirtBackHemShapes(CbHem, BSideHem)
                End Select
        End Select

        ' On garment types 16, 19 and 20 the back kick pleat also needs giComponentFlag 5. It is
        ' placed at the side hem height, whereas the front pleat uses the center-front hem height.
        Select Case giGarmentType
            Case 16, 19, 20
                If giComponentFlag = 5 Then
                    If udtStyle.BKickPleat Then
                        DrawBackKickPleat(BSideHem.Y)
                    End If
                End If
            Case Else
                If udtStyle.BKickPleat Then
                    DrawBackKickPleat(BSideHem.Y)
                End If
        End Select

    End Sub

    '************************
    'Front Collections Sheath Flared Skirt
    '************************
    Friend Sub CollectionsSheathFlaredSkirtFront(ByVal FSideWaist As Point2d,
                                     ByVal iLayerNum As Integer, ByVal colLayerColor As Drawing.Color)

        ' Draws a flared front side seam that follows the body down to FlareDepth and then angles
        ' out by HemFlare, followed by the curved hemline. FSideHip is the module field set by
        ' DrawCollectionsSheathFrontSkirt. GetExtensions runs first so that FExtension is ready
        ' for the neckline 29 line. The hemline call supplies the unflared CfHem and FSideHem,
        ' which the branches below swing outward.
        GetExtensions(FExtension, BExtension)
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        ' FlareDepth 0 swings the whole waist-to-hem line. LegLength keeps the seam's original
        ' length, and LinePt writes the new side hem back into FSideHem. Sides 0 and 2 turn by
        ' -dAngle. Side 1 turns by +dAngle, except the Stepped Inset Panel and Pleated Crossover
        ' styles, which also use -dAngle.
        If udtSetting.FlareDepth = 0 Then
            dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Case 1
                    Select Case udtStyleText.UStyle
                        Case "Stepped Inset Panel", "Pleated Crossover"
                            LegLength = LINELENGTH(FSideWaist, FSideHem)
                            LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                        Case Else
                            LegLength = LINELENGTH(FSideWaist, FSideHem)
                            LinePt(FSideWaist, FSideHem, LegLength, dAngle, FSideHem)
                    End Select
            End Select
            If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            ' Flare above the hip: LocatePtArc receives the waist-to-hip curve (middle point 0.25
            ' above the hip) and FlareDepth, and returns FMidHip. The body curve is drawn to
            ' FMidHip. dpP1 then sits straight below FMidHip at hem height, so the leg is vertical
            ' before swinging: FMidHip at Y = -5 and a hem at -24 give a leg of 19.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FMidHip)
            dpP1.X = FMidHip.X : dpP1.Y = FMidHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FMidHip)
            dpP1.X = FMidHip.X : dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            AddLineBP(FMidHip, FSideHem)

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            ' Flare starting exactly at the hip: the curve runs all the way to FSideHip, and the
            ' vertical leg pivots from the hip.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = FSideHip.X : dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FSideHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, +dAngle, FSideHem)
            End Select
            AddLineBP(FSideHip, FSideHem)


        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' Flare below the hip: after the full waist-to-hip curve, Locate is given FlareDepth -
            ' HipDepth along the hip-to-hem line to find FMidHip. A straight segment reaches
            ' FMidHip, and the flared leg starts there. HipDepth 8 and FlareDepth 12 put FMidHip 4
            ' below the hip.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            Locate(FSideHip, FSideHem, (udtSetting.FlareDepth - udtSetting.HipDepth), FMidHip)
            AddLineBP(FSideHip, FMidHip)
            dpP1.X = FMidHip.X : dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0, 2
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            AddLineBP(FMidHip, FSideHem)
        End If

        ' TrainStyle 1 hands the hem to the cut-on train routine and skips the curve, the neckline
        ' line and the allowance below.
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainFlaredFront(CfHem, FSideHip, FSideHem)
            Case Else
                Select Case giFBodySide

                    Case 0, 2

                        ' The hem control point sits 3 units from CfHem at hem height, toward the
                        ' side seam. A non-zero CfExtension draws the hem with AddArcBP, and
                        ' otherwise DrawHemlineCurve is used. gdFHemline is computed only on sides
                        ' 0 and 2, as the arc length plus gdFHemlineExt.
                        dpP1.X = CfHem.X - 3.0# : dpP1.Y = CfHem.Y

                        If udtSetting.CfExtension <> 0.0# Then
                            AddArcBP(CfHem, dpP1, FSideHem)
                        Else
                            DrawHemlineCurve(CfHem, dpP1, FSideHem)
                        End If
                        gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

                    Case 1
                        ' On side 1 the control point goes to +3. Stepped Inset Panel and Pleated
                        ' Crossover keep -3, matching the angle sign these styles use when
                        ' FlareDepth is 0.
                        Select Case udtStyleText.UStyle
                            Case "Stepped Inset Panel", "Pleated Crossover"
                                dpP1.X = CfHem.X - 3.0# : dpP1.Y = CfHem.Y
                            Case Else
                                dpP1.X = CfHem.X + 3.0# : dpP1.Y = CfHem.Y
                        End Select
                        If udtSetting.CfExtension <> 0.0# Then
                            AddArcBP(CfHem, dpP1, FSideHem)
                        Else
                            DrawHemlineCurve(CfHem, dpP1, FSideHem)
                        End If
                End Select

                ' Neckline style 29 adds a line from (FExtension, 0) down to the center-front hem.
                If udtStyle.FNeckline = 29 Then
                    dpP0.X = FExtension : dpP0.Y = 0.0#
                    AddLineBP(dpP0, CfHem)
                End If

                ' Hem allowance is drawn only when SeamAll is positive and there is no
                ' center-front extension.
                If udtSetting.SeamAll > 0.0# And udtSetting.CfExtension = 0.0# Then
                    DrawSheathFlaredFrontHemline(FSideWaist, FSideHem, CfHem.Y)
                End If

        End Select

    End Sub


    '************************
    'Back Collections Sheath Flared Skirt
    '************************
    Friend Sub CollectionsSheathFlaredSkirtBack(ByVal BSideWaist As Point2d,
                                     ByVal iLayerNum As Integer, ByVal colLayerColor As Drawing.Color)

        ' Back counterpart of the flared front. It reads BSideHip from
        ' DrawCollectionsSheathBackSkirt and calls CalcBackSkirtHemline before switching layer.
        ' The angle signs are the reverse of the front: side 0 turns by +dAngle and side 1 by
        ' -dAngle, with no style exceptions.
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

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
            If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
            ' Same flare-above-hip construction as the front: BMidHip is found on the waist-to-hip
            ' curve, and the leg below it is vertical before it is swung.
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BMidHip)
            dpP1.X = BMidHip.X : dpP1.Y = BMidHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BMidHip)
            dpP1.X = BMidHip.X : dpP1.Y = BSideHem.Y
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
            dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BSideHip)
            dpP1.X = BSideHip.X : dpP1.Y = BSideHem.Y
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
            dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BSideHip)
            ' FlareDepth - HipDepth along the hip-to-hem line gives BMidHip, so the seam stays
            ' straight below the hip until the flare starts.
            Locate(BSideHip, BSideHem, (udtSetting.FlareDepth - udtSetting.HipDepth), BMidHip)
            AddLineBP(BSideHip, BMidHip)
            dpP1.X = BMidHip.X : dpP1.Y = BSideHem.Y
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
        End If

        ' The back hem control point is +3 from CbHem on side 0 and -3 on side 1, and gdBHemline
        ' is updated on both sides. The back kick pleat is drawn at the center-back hem height,
        ' and only when there is no train.
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainFlaredBack(CbHem, BSideHip, BSideHem)
            Case Else
                Select Case giBBodySide
                    Case 0
                        dpP1.X = CbHem.X + 3.0# : dpP1.Y = CbHem.Y
                        If udtSetting.CbExtension <> 0.0# Then
                            AddArcBP(CbHem, dpP1, BSideHem)
                        Else
                            DrawHemlineCurve(CbHem, dpP1, BSideHem)
                        End If
                        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

                    Case 1
                        dpP1.X = CbHem.X - 3.0# : dpP1.Y = CbHem.Y
                        If udtSetting.CbExtension <> 0.0# Then
                            AddArcBP(CbHem, dpP1, BSideHem)
                        Else
                            DrawHemlineCurve(CbHem, dpP1, BSideHem)
                        End If
                        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
                End Select

                If udtSetting.SeamAll > 0.0# And udtSetting.CbExtension = 0.0# Then
                    DrawSheathFlaredBackHemline(BSideWaist, BSideHem, CbHem.Y)
                End If

                If udtStyle.BKickPleat Then
                    DrawBackKickPleat(CbHem.Y)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Draws the straight side panel of a princess front skirt: the side seam, an optional
    ''' seated-figure tuck, and the hem shapes that join center hem, dart and side hem. It sets
    ''' FSideHip itself instead of relying on a dispatcher. It reaches GetLayer through the module
    ''' iLayerNum and colLayerColor, switching with 7 for the seam.
    ''' </summary>
    Friend Sub CollectionsSheathPrincessStraightSkirtFront(ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d,
                                                          ByVal DartPoint As Point2d, ByVal FSideWaist As Point2d,
                                                          ByVal FHip As Double)

        'Hem Construction
        'Front
        If udtStyle.WaistFit = 2 Then
            ' WaistFit 2 gives a vertical seam, and the side hem starts at FrontFinLength, the
            ' value left by the last flared princess front call (0 before any such call). That
            ' point is then passed to the hemline call below. Other fits place the hip at X =
            ' -FHip.
            FSideHip.X = FSideWaist.X : FSideHip.Y = -udtSetting.HipDepth

            FSideHem.X = FSideWaist.X
            FSideHem.Y = FrontFinLength
        Else
            FSideHip.X = -FHip : FSideHip.Y = -udtSetting.HipDepth
        End If

        ' HemShape 8 takes its hem points from the fish-tail routine, and other shapes use
        ' CalcFrontSkirtHemline. On garment types 16, 19 and 20 the choice also depends on
        ' giComponentFlag: flags 1 to 3 use the plain hemline, 5 checks HemShape, and other flags
        ' call neither, leaving CfHem and FSideHem as they were.
        Select Case giGarmentType
            Case 16, 19, 20
                Select Case giComponentFlag
                    Case 1, 2, 3
                        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                    Case 5
                        Select Case udtStyle.HemShape
                            Case 8
                                Call GetFrontFishTailHem(CfHem, FSideHem)
                            Case Else
                                Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                        End Select

                End Select
            Case Else
                Select Case udtStyle.HemShape
                    Case 8
                        Call GetFrontFishTailHem(CfHem, FSideHem)
                    Case Else
                        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

                End Select

        End Select

        ' The lower dart tip starts at the dart X and -LFDartLength, and FCenterHem is the hem
        ' point straight below it. If the hem rises above the tip, the tip is lifted to 0.5 above
        ' the hem: LFDartLength 5 with CfHem.Y at -4 puts the tip at -3.5.
        FLDartPoint.X = DartPoint.X : FLDartPoint.Y = -udtSetting.LFDartLength

        ' For ULength 4, only garment types 16, 19 and 20 set FCenterHem. Waist style 1 uses the
        ' center-front hem height. Styles 2 and 3 use the height where GetFrontDartPointHemInt
        ' meets the hem, and lift the tip only when gbFDartHemInt is set. Other garment types keep
        ' FCenterHem from an earlier call.
        If udtStyle.ULength = 4 Then
            Select Case giGarmentType
                Case 16, 19, 20
                    Select Case udtStyle.FWaistStyle
                        Case 1
                            FCenterHem.X = FLDartPoint.X : FCenterHem.Y = CfHem.Y

                            If CfHem.Y > -udtSetting.LFDartLength Then
                                FLDartPoint.Y = CfHem.Y + 0.5
                            End If
                        Case 2, 3
                            Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
                            FCenterHem.X = FLDartPoint.X : FCenterHem.Y = FDartPt.Y

                            If gbFDartHemInt Then FLDartPoint.Y = FDartPt.Y + 0.5


                    End Select

            End Select


        Else
            FCenterHem.X = FLDartPoint.X : FCenterHem.Y = CfHem.Y

            If CfHem.Y > -udtSetting.LFDartLength Then
                FLDartPoint.Y = CfHem.Y + 0.5
            End If
        End If

        ' The side seam goes on GetLayer 7. The four hem-height cases follow the straight front
        ' builder, but only in the negative-X (side 0 and 2) form of the straight-or-arc test.
        Call GetLayer(iLayerNum, colLayerColor, 7)

        If FSideHem.Y >= -udtSetting.LFDartLength Then

            ' Unlike the non-princess builder, CalcFrontSideHemInt runs here for every WaistFit.
            Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)

                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)

                Else
                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
            End If

        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
            End If

        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
            End If

        Else
            ' Below the hip the curve ends at FSideHip, with its middle point 0.25 above the hip.
            ' The hip-to-hem part follows as a line or a box pleat.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If FSideWaist.X < FSideHem.X Then
                    AddLineBP(FSideWaist, FSideHip)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                End If
            Else
                AddLineBP(FSideWaist, FSideHip)
            End If

            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If

        End If

        If udtMeas.SeatedFigure = True And udtStyle.ULength <> 4 Then
            If udtSetting.FinLength > udtSetting.HipDepth + 4.0# Then
                Call GetLayer(iLayerNum, colLayerColor, 1)
                dpP0.X = 0.0# : dpP0.Y = FSideHip.Y : dpP1.X = FLDartPoint.X : dpP1.Y = FSideHip.Y
                DrawDartCenter(dpP0, dpP1)

                dpP0.X = FLDartPoint.X : dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = 0.0# : dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1)

                dpP0.X = FLDartPoint.X : dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = 0.0# : dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1)
                Call GetLayer(iLayerNum, colLayerColor, 7)

                dpP0.X = FLDartPoint.X : dpP0.Y = FSideHip.Y
                DrawSkirtCrotchTuck(dpP0, FSideHip)
            End If
        End If

        ' On garment types 16, 19 and 20 with TrainStyle 1, the train and hem shapes are drawn
        ' only when ULength is 3, so any other ULength with a train draws no hem shapes. On other
        ' garment types the train is drawn before the hem shapes.
        Select Case giGarmentType
            Case 16, 19, 20
                If udtStyle.ULength = 4 Then
                    SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart,
                FLDartPoint, FSideHip, FSideHem)
                Else
                    Select Case udtStyle.TrainStyle
                        Case 1
                            If udtStyle.ULength = 3 Then
                                Select Case giGarmentType
                                    Case 16, 19, 20
                                        CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)
                                        SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart,
                                                WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                                End Select
                            End If

                        Case Else
                            SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart,
                        FLDartPoint, FSideHip, FSideHem)
                    End Select
                End If

            Case Else
                Select Case udtStyle.TrainStyle
                    Case 1
                        CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)
                        SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart,
                    FLDartPoint, FSideHip, FSideHem)
                    Case Else
                        SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart,
                    FLDartPoint, FSideHip, FSideHem)
                End Select

        End Select

    End Sub

    '*****************
    'Collections Sheath Princess Straight Back Skirt
    '******************
    Friend Sub CollectionsSheathPrincessStraightSkirtBack(ByVal BLDartPoint As Point2d, ByVal WaistRightDart As Point2d,
                                                         ByVal WaistLeftDart As Point2d, ByVal BSideWaist As Point2d,
                                                         ByVal BHip As Double)
        ' Local center-back hem filled by the hemline routines. This builder reads and writes it
        ' instead of the module CbHem.
        Dim SkirtCbHem As New Point2d

        ' WaistFit 2 gives a vertical seam and sets the side hem at Y = 0 before the hemline call.
        ' Other fits use the side 0 back formula, -(gdBodyWidth - BHip), whatever the body side.
        If udtStyle.WaistFit = 2 Then
            BSideHip.X = BSideWaist.X : BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X : BSideHem.Y = 0.0#
        Else
            BSideHip.X = -(gdBodyWidth - BHip) : BSideHip.Y = -udtSetting.HipDepth
        End If

        ' Hem selection mirrors the front, but the back kick pleat is drawn here at the side hem
        ' height. On garment types 16, 19 and 20 it needs component flag 5, a non-fish-tail hem
        ' and a lower style other than Yoked. Elsewhere it follows any non-fish-tail hem, after
        ' switching to GetLayer 2.
        Select Case giGarmentType
            Case 16, 19, 20
                Select Case giComponentFlag
                    Case 1, 2, 3
                        Call CalcBackSkirtHemline(SkirtCbHem, BSideHip, BSideHem)
                    Case 5
                        Select Case udtStyle.HemShape
                            Case 8
                                Call GetBackFishTailHem(SkirtCbHem, BSideHem)
                            Case Else
                                Call CalcBackSkirtHemline(SkirtCbHem, BSideHip, BSideHem)

                                If udtStyleText.LStyle <> "Yoked" Then
                                    If udtStyle.BKickPleat Then
                                        DrawBackKickPleat(BSideHem.Y)
                                    End If
                                End If

                        End Select

                End Select

            Case Else
                Select Case udtStyle.HemShape
                    Case 8
                        Call GetBackFishTailHem(SkirtCbHem, BSideHem)
                    Case Else
                        Call CalcBackSkirtHemline(SkirtCbHem, BSideHip, BSideHem)
                        Call GetLayer(iLayerNum, colLayerColor, 2)
                        If udtStyle.BKickPleat Then
                            DrawBackKickPleat(BSideHem.Y)
                        End If
                End Select

        End Select


        ' Only Y changes: the parameter keeps its X and gets -LBDartLength. This parameter hides
        ' the module field of the same name.
        BLDartPoint.X = BLDartPoint.X : BLDartPoint.Y = -udtSetting.LBDartLength

        'Back
        If udtStyle.ULength = 4 Then

            ' The back center hem and dart tip follow the front rules, using BWaistStyle,
            ' GetBackDartPointHemInt with WaistLeftDart, and gbBDartHemInt.
            Select Case giGarmentType
                Case 16, 19, 20
                    Select Case udtStyle.BWaistStyle
                        Case 1
                            BCenterHem.X = BLDartPoint.X : BCenterHem.Y = SkirtCbHem.Y

                            If SkirtCbHem.Y > -udtSetting.LBDartLength Then
                                BLDartPoint.Y = SkirtCbHem.Y + 0.5
                            End If
                        Case 2, 3
                            Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, SkirtCbHem, BSideHem, BDartPt)
                            BCenterHem.X = BLDartPoint.X : BCenterHem.Y = BDartPt.Y
                            If gbBDartHemInt Then BLDartPoint.Y = BDartPt.Y + 0.5
                    End Select
            End Select
        Else
            BCenterHem.X = BLDartPoint.X : BCenterHem.Y = SkirtCbHem.Y
            If SkirtCbHem.Y > -udtSetting.LBDartLength Then
                BLDartPoint.Y = SkirtCbHem.Y + 0.5
            End If
        End If

        ' The back side seam goes on GetLayer 8. The WaistFit 1 or 3 straight lines here are drawn
        ' without the equal-Y check that the front princess builder uses.
        Call GetLayer(iLayerNum, colLayerColor, 8)

        'Skirt Hem Construction
        'Back Skirt
        If BSideHem.Y >= -udtSetting.LBDartLength Then

            Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else
                If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If

        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            ' At exact hip depth the straight choices end at BSideHip while the arc ends at
            ' BSideHem. Both sit at -HipDepth, because that is what this branch tests and what
            ' BSideHip.Y was set to.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHip)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else
                If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If

        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else
                If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If

        Else
            ' Below the hip a curve is drawn unless the waist already lies at larger X than the
            ' hip or WaistFit is 2. A notch then marks the hip, with its second point 0.25 toward
            ' smaller X.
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

            dpP1.X = BSideHip.X - 0.25 : dpP1.Y = BSideHip.Y
            DrawNotch(BSideHip, dpP1)

            If udtStyle.SsBoxPleat Then
                DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
            Else
                AddLineBP(BSideHip, BSideHem)
            End If

        End If


        ' Hem shapes follow the front rules, with one more case: garment types 16, 19 and 20 with
        ' ULength 3, the Yoked lower style and no train draw no hem shapes.
        Select Case giGarmentType
            Case 16, 19, 20
                If udtStyle.ULength = 4 Then
                    SkirtBackPrincessHemShapes(SkirtCbHem, BCenterHem, WaistLeftDart, WaistRightDart,
            BLDartPoint, BSideHip, BSideHem)
                Else
                    Select Case udtStyle.TrainStyle
                        Case 1
                            Select Case giGarmentType
                                Case 16, 19, 20
                                    If udtStyle.ULength = 3 Then
                                        CutOnTrainPrincessBack(SkirtCbHem, BCenterHem, BSideHem)
                                        SkirtBackPrincessHemShapes(SkirtCbHem, BCenterHem, WaistLeftDart,
                                       WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                                    End If
                            End Select

                        Case Else
                            Select Case giGarmentType
                                Case 16, 19, 20
                                    If udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then

                                    Else
                                        SkirtBackPrincessHemShapes(SkirtCbHem, BCenterHem, WaistLeftDart,
                                        WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                                    End If
                            End Select

                    End Select

                End If
            Case Else
                Select Case udtStyle.TrainStyle
                    Case 1
                        CutOnTrainPrincessBack(SkirtCbHem, BCenterHem, BSideHem)
                        SkirtBackPrincessHemShapes(SkirtCbHem, BCenterHem, WaistLeftDart,
                    WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                    Case Else
                        SkirtBackPrincessHemShapes(SkirtCbHem, BCenterHem, WaistLeftDart,
                    WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                End Select

        End Select

    End Sub

    '********************************************
    'Collections Sheaths Princess Front Flared Skirts
    '********************************************

    Friend Sub CollectionsSheathPrincessFlaredSkirtFront(ByVal DartPoint As Point2d, ByVal WaistRightDart As Point2d,
                                         ByVal WaistLeftDart As Point2d, ByVal FSideWaist As Point2d,
                       ByVal FHip As Double)

        ' Builds the flared princess front as two panels. The side panel, between the side seam
        ' and the lower dart, is drawn on GetLayer 7, and the center panel, between the dart and
        ' center front, on GetLayer 1. Every panel edge swings by an angle from a third of
        ' HemFlare. FDartPt1 marks where the side-seam flare starts and SideFDartPt where the dart
        ' edge starts, and the train and allowance routines receive both.
        Dim FDartPt1 As New Point2d
        Dim SideFDartPt As New Point2d

        Try
            ' FrontFinLength starts at -FinLength and seeds FSideHem before the hemline call.
            ' After that call it is lowered by CfExtension to give the panel hem height, so
            ' FinLength 24 with CfExtension 2 gives -26.
            FrontFinLength = -udtSetting.FinLength

            FLDartPoint.X = DartPoint.X : FLDartPoint.Y = -udtSetting.LFDartLength

            FSideHip.X = -FHip : FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = -FHip : FSideHem.Y = FrontFinLength

            'Front
            Call GetLayer(iLayerNum, colLayerColor, 7)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            FrontFinLength = FrontFinLength - udtSetting.CfExtension

            SideFrontHem.X = FLDartPoint.X : SideFrontHem.Y = FrontFinLength
            ' If the panel hem is at or above the dart tip, the tip moves up 0.5 from
            ' -LFDartLength, for example from -5 to -4.5. The test uses the finished length, not
            ' CfHem.
            If SideFrontHem.Y >= FLDartPoint.Y Then
                FLDartPoint.Y = FLDartPoint.Y + 0.5
            End If

            ' FlareDepth 0: both side-panel edges pivot at their tops, the side seam at the waist
            ' and the dart edge at the tip, turning in opposite directions (-dAngle and +dAngle).
            ' The angle is measured on a vertical leg from the waist down to panel hem height.
            ' Without CfExtension the swung side hem is levelled with CfHem, and the dart-side hem
            ' always is.
            If udtSetting.FlareDepth = 0 Then
                SideFDartPt.X = FLDartPoint.X : SideFDartPt.Y = FLDartPoint.Y
                FDartPt1.X = FSideWaist.X : FDartPt1.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X : dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)

                ' Garment types 16, 19 and 20 skip the waist-to-tip dart leg wherever this switch
                ' appears.
                Select Case giGarmentType
                    Case 16, 19, 20
                    Case Else
                        AddLineBP(WaistLeftDart, FLDartPoint)
                End Select
                FilledRectangleMarking(FLDartPoint)
                LegLength = LINELENGTH(FSideHem, FSideWaist)
                LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

                If udtSetting.CfExtension = 0.0# Then
                    FSideHem.Y = CfHem.Y
                End If
                If Not (FSideWaist.Y = FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)

                LegLength = LINELENGTH(SideFDartPt, SideFrontHem)
                LinePt(SideFDartPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                SideFrontHem.Y = CfHem.Y
                AddLineBP(SideFDartPt, SideFrontHem)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                ' Flare above the hip: the side seam follows the body curve to FDartPt1, which
                ' LocatePtArc finds from FlareDepth, and then flares. The dart edge starts at the
                ' tip in both sub-branches on LFDartLength, and both draw the same lines.
                SideFDartPt.X = FLDartPoint.X : SideFDartPt.Y = FLDartPoint.Y
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FDartPt1)
                dpP1.X = FDartPt1.X : dpP1.Y = FDartPt1.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FDartPt1)
                dpP1.X = FDartPt1.X : dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FDartPt1, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FDartPt1, dpP1)
                LinePt(FDartPt1, dpP1, LegLength, -dAngle, FSideHem)

                If udtSetting.CfExtension = 0.0# Then
                    FSideHem.Y = CfHem.Y
                End If

                AddLineBP(FDartPt1, FSideHem)


                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    SideFDartPt.X = FLDartPoint.X : SideFDartPt.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(SideFDartPt, SideFrontHem)
                    LinePt(SideFDartPt, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    Select Case giGarmentType
                        Case 16, 19, 20
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(SideFDartPt, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)
                Else
                    SideFDartPt.X = FLDartPoint.X : SideFDartPt.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(SideFDartPt, SideFrontHem)
                    LinePt(SideFDartPt, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    Select Case giGarmentType
                        Case 16, 19, 20
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(SideFDartPt, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)

                End If


            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' Flare at the hip: when FlareDepth reaches the dart length, the dart edge drops
                ' straight from the tip to hip level before flaring. LFDartLength 5 and HipDepth 8
                ' give a vertical dart line from -5 to -8. Otherwise the edge flares from the tip.
                SideFDartPt.X = FLDartPoint.X : SideFDartPt.Y = -udtSetting.LFDartLength
                FDartPt1.X = FSideHip.X : FDartPt1.Y = FSideHip.Y
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = FDartPt1.X : dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FDartPt1, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FDartPt1, dpP1)
                LinePt(FDartPt1, dpP1, LegLength, -dAngle, FSideHem)

                If udtSetting.CfExtension = 0.0# Then
                    FSideHem.Y = CfHem.Y
                End If

                AddLineBP(FDartPt1, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    SideFDartPt.Y = FSideHip.Y
                    LegLength = LINELENGTH(SideFDartPt, SideFrontHem)
                    LinePt(SideFDartPt, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    Select Case giGarmentType
                        Case 16, 19, 20
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    AddLineBP(FLDartPoint, SideFDartPt)

                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(SideFDartPt, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)
                Else
                    SideFDartPt.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(SideFDartPt, SideFrontHem)
                    LinePt(SideFDartPt, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    Select Case giGarmentType
                        Case 16, 19, 20
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select

                    SideFrontHem.Y = CfHem.Y
                    AddLineBP(SideFDartPt, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)

                End If
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' Flare below the hip: Locate puts FDartPt1 FlareDepth - HipDepth down the side
                ' seam, and the dart edge drops vertically from the tip to that same height before
                ' it flares.
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FSideHip)
                Locate(FSideHip, FSideHem, (udtSetting.FlareDepth - udtSetting.HipDepth), FDartPt1)
                AddLineBP(FSideHip, FDartPt1)
                dpP1.X = FDartPt1.X : dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FDartPt1, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FDartPt1, dpP1)
                LinePt(FDartPt1, dpP1, LegLength, -dAngle, FSideHem)

                If udtSetting.CfExtension = 0.0# Then
                    FSideHem.Y = CfHem.Y
                End If

                AddLineBP(FDartPt1, FSideHem)

                AddLineBP(WaistLeftDart, FLDartPoint)

                FilledRectangleMarking(FLDartPoint)

                SideFDartPt.X = FLDartPoint.X : SideFDartPt.Y = FDartPt1.Y
                AddLineBP(FLDartPoint, SideFDartPt)
                LegLength = LINELENGTH(SideFDartPt, SideFrontHem)
                LinePt(SideFDartPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                SideFrontHem.Y = CfHem.Y
                AddLineBP(SideFDartPt, SideFrontHem)
            End If

            ' With a CfExtension, the side-panel hem is an arc whose middle point lies 0.25 toward
            ' the side from the dart-side hem. Otherwise it is a straight DrawHemline. gdFHemline
            ' is assigned here rather than added to, and the center hem is added later.
            If udtSetting.CfExtension <> 0.0# Then
                dpP0.X = SideFrontHem.X - 0.25 : dpP0.Y = SideFrontHem.Y
                AddArcBP(SideFrontHem, dpP0, FSideHem)
                gdFHemline = LENGTHOFARC(SideFrontHem, dpP0, FSideHem)
            Else
                DrawHemline(FSideHem, SideFrontHem)
                gdFHemline = LINELENGTH(FSideHem, SideFrontHem)
            End If

            ' The center panel goes on GetLayer 1 and reuses dAngle from whichever side-panel
            ' branch ran. Up to the dart length its edge pivots at the tip. Beyond that, a
            ' vertical line first carries the tip down to SideFDartPt, which the side-panel branch
            ' must already have set.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            If udtSetting.FlareDepth = 0 Then

                Select Case giGarmentType
                    Case 16, 19, 20
                    Case Else
                        AddLineBP(WaistRightDart, FLDartPoint)
                End Select

                FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X : FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                FCenterHem.Y = CfHem.Y
                AddLineBP(FLDartPoint, FCenterHem)


            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then

                Select Case giGarmentType
                    Case 16, 19, 20
                    Case Else
                        AddLineBP(WaistRightDart, FLDartPoint)
                End Select

                FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X : FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                FCenterHem.Y = CfHem.Y
                AddLineBP(FLDartPoint, FCenterHem)
            Else

                Select Case giGarmentType
                    Case 16, 19, 20
                    Case Else
                        AddLineBP(WaistRightDart, FLDartPoint)
                End Select

                FilledRectangleMarking(FLDartPoint)
                AddLineBP(FLDartPoint, SideFDartPt)
                FCenterHem.X = SideFDartPt.X : FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(SideFDartPt, FCenterHem)
                LinePt(SideFDartPt, FCenterHem, LegLength, -dAngle, FCenterHem)
                FCenterHem.Y = CfHem.Y
                AddLineBP(SideFDartPt, FCenterHem)
            End If

            ' Without a train, the center hem joins CfHem to FCenterHem, and its length is added
            ' to gdFHemline. Seam allowance needs SeamAll above zero and uses FrontFinLength as
            ' the hem height.
            Select Case udtStyle.TrainStyle
                Case 1
                    CutOnTrainFlaredPrincessFront(CfHem, FCenterHem, SideFrontHem, SideFDartPt, FDartPt1, FSideHem)
                Case Else
                    DrawHemline(CfHem, FCenterHem)
                    gdFHemline = gdFHemline + LINELENGTH(CfHem, FCenterHem)

                    If udtSetting.SeamAll > 0.0# Then
                        DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, FDartPt1, FCenterHem,
                        SideFrontHem, FSideHem, FrontFinLength)
                    End If
            End Select

        Catch ex As Exception
            ' The method name, found by reflection, goes to GeneralError so the report identifies
            ' this builder.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    '****************************************************************
    'Back Collections Sheaths Princess Back Skirts
    '****************************************************************

    Friend Sub CollectionsSheathPrincessFlaredSkirtBack(ByVal BUDartPoint As Point2d, ByVal WaistLeftDart As Point2d,
                                         ByVal WaistRightDart As Point2d, ByVal BSideWaist As Point2d,
                                         ByVal BHip As Double)

        ' Back counterpart of the flared princess front. The side panel goes on GetLayer 8 and the
        ' center panel on GetLayer 2, and dart tips are marked with filled circles instead of
        ' rectangles. The signs are reversed: the side seam and the center panel edge turn by
        ' +dAngle, and the dart-side edge by -dAngle.
        Dim BDartPt1 As New Point2d
        Dim SideBDartPt As New Point2d

        Try
            BackFinLength = -udtSetting.FinLength

            'Back Principal Dart
            BLDartPoint.X = BUDartPoint.X : BLDartPoint.Y = -udtSetting.LBDartLength

            ' The side hip uses the side 0 back formula, -(gdBodyWidth - BHip), whatever the body
            ' side.
            BSideHip.X = -(gdBodyWidth - BHip) : BSideHip.Y = -udtSetting.HipDepth

            'Back
            Call GetLayer(iLayerNum, colLayerColor, 8)
            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            BackFinLength = BackFinLength - udtSetting.CbExtension

            'Back Side Hem Point
            SideBackHem.X = BLDartPoint.X : SideBackHem.Y = BackFinLength

            ' Same tip rule as the front: a panel hem at or above the tip raises the tip by 0.5.
            If SideBackHem.Y >= BLDartPoint.Y Then
                BLDartPoint.Y = BLDartPoint.Y + 0.5
            End If

            If udtSetting.FlareDepth = 0 Then
                SideBDartPt.X = BLDartPoint.X : SideBDartPt.Y = BLDartPoint.Y
                BDartPt1.X = BSideWaist.X : BDartPt1.Y = BSideWaist.Y
                dpP1.X = BSideWaist.X : dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)

                Select Case giGarmentType
                    Case 16, 19, 20
                    Case Else
                        AddLineBP(WaistRightDart, BLDartPoint)
                End Select

                FilledCircleMarking(BLDartPoint)
                LegLength = LINELENGTH(BSideHem, BSideWaist)
                LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)

                If udtSetting.CbExtension = 0.0# Then
                    BSideHem.Y = CbHem.Y
                End If

                If Not (BSideWaist.Y = BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)

                LegLength = LINELENGTH(SideBDartPt, SideBackHem)
                LinePt(SideBDartPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                SideBackHem.Y = CbHem.Y
                AddLineBP(SideBDartPt, SideBackHem)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                SideBDartPt.X = BLDartPoint.X : SideBDartPt.Y = BLDartPoint.Y
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                ' Flare above the hip: BDartPt1 is found on the waist-to-hip curve from
                ' FlareDepth, and the side seam flares from there.
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BDartPt1)
                dpP1.X = BDartPt1.X : dpP1.Y = BDartPt1.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BDartPt1)
                dpP1.X = BDartPt1.X : dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BDartPt1, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BDartPt1, dpP1)
                LinePt(BDartPt1, dpP1, LegLength, dAngle, BSideHem)

                If udtSetting.CbExtension = 0.0# Then
                    BSideHem.Y = CbHem.Y
                End If

                AddLineBP(BDartPt1, BSideHem)

                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    SideBDartPt.X = BLDartPoint.X : SideBDartPt.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(SideBDartPt, SideBackHem)
                    LinePt(SideBDartPt, SideBackHem, LegLength, -dAngle, SideBackHem)

                    AddLineBP(WaistRightDart, BLDartPoint)

                    SideBackHem.Y = CbHem.Y
                    AddLineBP(SideBDartPt, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                Else
                    SideBDartPt.X = BLDartPoint.X : SideBDartPt.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(SideBDartPt, SideBackHem)
                    LinePt(SideBDartPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                    AddLineBP(WaistRightDart, BLDartPoint)
                    SideBackHem.Y = CbHem.Y
                    AddLineBP(SideBDartPt, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)
                dpP1.X = BSideHip.X : dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BSideHip, dpP1)
                LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)

                If udtSetting.CbExtension = 0.0# Then
                    BSideHem.Y = CbHem.Y
                End If

                AddLineBP(BSideHip, BSideHem)

                ' When FlareDepth reaches LBDartLength, the dart edge first drops from the tip to
                ' hip level. Otherwise it flares straight from the tip.
                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    SideBDartPt.X = BLDartPoint.X : SideBDartPt.Y = BSideHip.Y
                    LegLength = LINELENGTH(SideBDartPt, SideBackHem)
                    LinePt(SideBDartPt, SideBackHem, LegLength, -dAngle, SideBackHem)

                    AddLineBP(WaistRightDart, BLDartPoint)

                    AddLineBP(BLDartPoint, SideBDartPt)

                    SideBackHem.Y = CbHem.Y
                    AddLineBP(SideBDartPt, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                Else
                    SideBDartPt.X = BLDartPoint.X : SideBDartPt.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(SideBDartPt, SideBackHem)
                    LinePt(SideBDartPt, SideBackHem, LegLength, -dAngle, SideBackHem)

                    AddLineBP(WaistRightDart, BLDartPoint)

                    SideBackHem.Y = CbHem.Y
                    AddLineBP(SideBDartPt, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)
                ' Flare below the hip: BDartPt1 lies FlareDepth - HipDepth down the side seam, and
                ' the dart edge drops vertically to that height before flaring.
                Locate(BSideHip, BSideHem, (udtSetting.FlareDepth - udtSetting.HipDepth), BDartPt1)
                AddLineBP(BSideHip, BDartPt1)
                dpP1.X = BDartPt1.X : dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BDartPt1, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BDartPt1, dpP1)
                LinePt(BDartPt1, dpP1, LegLength, dAngle, BSideHem)

                If udtSetting.CbExtension = 0.0# Then
                    BSideHem.Y = CbHem.Y
                End If

                AddLineBP(BDartPt1, BSideHem)

                AddLineBP(WaistRightDart, BLDartPoint)

                FilledCircleMarking(BLDartPoint)

                SideBDartPt.X = BLDartPoint.X : SideBDartPt.Y = BDartPt1.Y
                AddLineBP(BLDartPoint, SideBDartPt)
                LegLength = LINELENGTH(SideBDartPt, SideBackHem)
                LinePt(SideBDartPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                SideBackHem.Y = CbHem.Y
                AddLineBP(SideBDartPt, SideBackHem)
            End If

            ' With a CbExtension, the side-panel hem is an arc from the side hem to the panel hem,
            ' with its middle point 0.25 toward larger X. Otherwise it is a straight hemline. Both
            ' forms add gdBHemlineExt.
            If udtSetting.CbExtension <> 0.0# Then
                dpP0.X = SideBackHem.X + 0.25 : dpP0.Y = SideBackHem.Y
                AddArcBP(BSideHem, dpP0, SideBackHem)
                gdBHemline = LENGTHOFARC(SideBackHem, dpP0, BSideHem) + gdBHemlineExt

            Else
                DrawHemline(BSideHem, SideBackHem)
                gdBHemline = LINELENGTH(SideBackHem, BSideHem) + gdBHemlineExt
            End If

            ' In the Else branch the center panel lowers the tip to SideBDartPt, resetting only
            ' its X. Its Y stays as the side-panel branch left it.
            Call GetLayer(iLayerNum, colLayerColor, 2)

            If udtSetting.FlareDepth = 0 Then

                Select Case giGarmentType
                    Case 16, 19, 20
                    Case Else
                        AddLineBP(WaistLeftDart, BLDartPoint)
                End Select

                FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X : BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                BCenterHem.Y = CbHem.Y
                AddLineBP(BLDartPoint, BCenterHem)

            ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then

                AddLineBP(WaistLeftDart, BLDartPoint)

                FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X : BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                BCenterHem.Y = CbHem.Y
                AddLineBP(BLDartPoint, BCenterHem)

            Else

                AddLineBP(WaistLeftDart, BLDartPoint)

                FilledCircleMarking(BLDartPoint)
                SideBDartPt.X = BLDartPoint.X
                AddLineBP(BLDartPoint, SideBDartPt)
                BCenterHem.X = SideBDartPt.X : BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(SideBDartPt, BCenterHem)
                LinePt(SideBDartPt, BCenterHem, LegLength, dAngle, BCenterHem)
                BCenterHem.Y = CbHem.Y
                AddLineBP(SideBDartPt, BCenterHem)
            End If

            ' Without a train, CbHem moves to center back at X = -gdBodyWidth and the panel hem
            ' height. The center hem length goes into the global gdHemLength and is added to
            ' gdBHemline. With gdBodyWidth 10, FinLength 24 and no extension, CbHem becomes (-10,
            ' -24).
            Select Case udtStyle.TrainStyle
                Case 1

                    CutOnTrainFlaredPrincessBack(CbHem, BCenterHem, SideBackHem, SideBDartPt, BDartPt1, BSideHem)
                Case Else
                    CbHem.X = -gdBodyWidth : CbHem.Y = BackFinLength
                    DrawHemline(CbHem, BCenterHem)

                    gdHemLength = LINELENGTH(CbHem, BCenterHem)
                    gdBHemline = gdBHemline + gdHemLength

                    If udtSetting.SeamAll > 0.0# Then
                        DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, BDartPt1, BCenterHem,
                    SideBackHem, BSideHem, BackFinLength)
                    End If

            End Select

        Catch ex As Exception
            ' The method name, found by reflection, goes to GeneralError so the report identifies
            ' this builder.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

End Module
