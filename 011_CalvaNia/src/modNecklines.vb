Module modNecklines

    Private FExtension As Double = 0
    Private BExtension As Double = 0
    ''' <summary>
    ''' DrawNecklineBack has no bust argument, so it passes this field. The BustAdj parameters of
    ''' the other subs hide it, and nothing in this module assigns it.
    ''' </summary>
    Private BustAdj As Double = 0

    ''' <summary>
    ''' Entry point for the front. It refreshes the bust adjustment, extensions and neck points
    ''' before drawing the neckline and then the centre front.
    ''' </summary>
    Friend Sub DrawNecklineFront(ByVal SideDartAngle As Double, ByVal FrontFinLength As Double,
       ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        'Draw the front neckline and shoulder, called here and in DrawFrontSkirtPanel
        'arguments are Side Dart Angle, Front Fin Length and Bust Adjustment (cup size increase) in inches = BustAdj.

        BustCupAdjustment(BustAdj) 'entry point so calculate the Bust Cup Adjustment
        GetExtensions(FExtension, BExtension) 'get any neckline extensions
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Select Case udtStyle.FNeckline

            Case NecklineConstants.btsFlowerShape 'do not draw the neckline shape as there's a rosette overlay with a different shape

            Case Else
                ' Knee and calf lengths keep the full FrontFinLength. Shorter lengths subtract the
                ' centre front extension.
                If udtStyle.ULength = LengthConstants.btsKneeLength Or udtStyle.ULength = LengthConstants.btsCalfLength Then
                    Select Case udtStyleText.UStyle
                        Case "Pleated Crossover"
                            Call DrawFrontNecklineByStyle(BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor)
                        Case Else
                            Call DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor)
                    End Select
                Else
                    'shorter skirt length
                    Select Case udtStyleText.UStyle
                        Case "Pleated Crossover" 'use alternate neckline shape which is two separate shape
                            Call DrawFrontNecklineByStyle(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, iLayerNum, LayerColor)
                        Case Else
                            Call DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, iLayerNum, LayerColor)
                    End Select
                End If
        End Select

        ' This is a separate Select from the one above, so a flower-shape neckline skips its own
        ' outline but still gets a centre front.
        Select Case udtStyle.FNeckline
            ' Buttons and lacing draw no centre front here.
            Case NecklineConstants.btsButtons, NecklineConstants.btsLacing
            Case Else
                ' Left orientation and back style keep the full length. Other orientations
                ' subtract CfExtension.
                If giGarmentType = OrientationType.LeftOrientation Or giGarmentType = OrientationType.BackStyle Then
                    Call DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength, FExtension, iLayerNum, LayerColor)
                Else
                    Call DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension, iLayerNum, LayerColor)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawNecklineFront. It draws the back neckline first, then the centre
    ''' back unless the style excludes it.
    ''' </summary>
    Friend Sub DrawNecklineBack(ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'draw the Back Neckline, called by the other neckline drawing subs

        BustCupAdjustment(BustAdj)
        GetExtensions(FExtension, BExtension)
        CalcNeckline() 'updates gdpMidNeckEdge and gdpNeckPoints as RaglanBackNeckline uses values in FrontSleeves
        CalcNeckShoulderPoints(BustAdj)

        ' With the on-edge interface, the neck shape is enabled before anything is drawn.
        If udtGlobal.InterfaceStyle = InterfaceStyleType.onedge Then Call EnableNeckShape()

        Select Case udtStyleText.UStyle
            Case "Yoked Swing" 'Do not draw the back neckline, as this is different to the front neckline
            Case Else
                If giGarmentType = OrientationType.LeftOrientation Then
                    Call DrawBackNeckline(BackFinLength, iLayerNum, LayerColor)
                Else
                    Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, iLayerNum, LayerColor)
                End If
        End Select

        Select Case udtStyleText.UStyle
            ' These styles get no centre back at all.
            Case "Yoked Swing", "18th Early Gown", "17th Mantua", "18th Late Gown", "19th Early Gown", "Rectangles 1"
            Case Else

                Select Case udtStyle.BNeckline
                    Case NecklineConstants.bNeckstraight 'style has no center back closure.
                    Case NecklineConstants.straightNeck
                        ' A straight neck gets a centre back only at full or knee length. Every
                        ' other length draws no closure.
                        Select Case udtStyle.ULength
                            Case LengthConstants.btsFullLength, LengthConstants.btsKneeLength
                                If giGarmentType = OrientationType.LeftOrientation Then
                                    Call DrawCenterBack(BackFinLength, BExtension, iLayerNum, LayerColor)
                                Else
                                    Call DrawCenterBack(BackFinLength - udtSetting.CbExtension, BExtension, iLayerNum, LayerColor)
                                End If
                        End Select
                    Case Else
                        If giGarmentType = OrientationType.LeftOrientation Then
                            Call DrawCenterBack(BackFinLength, BExtension, iLayerNum, LayerColor)
                        Else
                            Call DrawCenterBack(BackFinLength - udtSetting.CbExtension, BExtension, iLayerNum, LayerColor)
                        End If
                End Select
        End Select
    End Sub

    Friend Sub RaglanNecklines(ByVal BustAdj As Double, ByVal FinLength As Double, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'draw the Front and Back Neckline
        Dim SideDartAngle As Double = 0

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        GetExtensions(FExtension, BExtension) 'get any neckline extensions

        If udtStyle.FNeckline <> NecklineConstants.btsFlowerShape Then
            'do not draw the neckline shape here as there's a rosette overlay with a different shape
            Call DrawRaglanFrontNeckline(FinLength, BustAdj, iLayerNum, LayerColor)
        End If

        ' The closures go on fixed layers 100 (front) and 104 (back) with the front and back
        ' colours, not on the iLayerNum passed in.
        Call DrawCenterFront(SideDartAngle, BustAdj, FinLength - udtSetting.CfExtension, FExtension, 100, colUFront)
        ' DrawRaglanBackNeckline takes no arguments. It relies on the neck values CalcNeckline has
        ' just updated, so it must come after that call.
        Call DrawRaglanBackNeckline()
        Call DrawCenterBack(BackFinLength - udtSetting.CbExtension, BExtension, 104, colUBack)

    End Sub

    ''' <summary>
    ''' Draws both halves. The front goes on layer 100 and the back on layer 104.
    ''' </summary>
    Friend Sub OversizedShirtNecklines(ByVal FrontFinLength As Double, ByVal BackFinLength As Double)
        'draw the Front and Back Neckline adjusting for the center front style

        Dim SideDartAngle As Double = 0
        Dim BustAdj As Double = 0

        CalcNeckline()
        CalcNeckShoulderPoints(0) 'no bust adjustment on an oversized shirt
        GetExtensions(FExtension, BExtension) 'get any neckline extensions

        'CalcNeckline makes the back neckline the same height as the front, the pattern needs a back neck drop
        'so adjust the Back Neck point as it is the overlap 1/4" plus 1/2" in this pattern and is constant
        gdpBNeckPt.Y = gdpFNeckPt.Y

        If udtStyle.FNeckline <> NecklineConstants.btsFlowerShape Then
            'do not draw the neckline shape here as there's a rosette overlay with a different shape
            Call DrawFrontNeckline(0, 0, FrontFinLength, 100, colUFront)
        End If

        ' The front keeps the full FrontFinLength, while the back below subtracts CbExtension.
        Call DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength, FExtension, 100, colUFront)
        Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 104, colUBack)
        Call DrawCenterBack(BackFinLength - udtSetting.CbExtension, BExtension, 104, colUBack)

    End Sub

    Friend Sub OversizedShirtBackNeckline(ByVal FrontFinLength As Double, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'draw the Back Neckline adjusting for the center back style

        Dim SideDartAngle As Double = 0
        Dim BustAdj As Double = 0

        CalcNeckline()
        CalcNeckShoulderPoints(0) 'no bust adjustment on an oversized shirt
        GetExtensions(FExtension, BExtension) 'get any neckline extensions

        'CalcNeckline makes the back neckline the same height as the front, the pattern needs a back neck drop
        'so adjust the Back Neck point as it is the overlap 1/4" plus 1/2" in this pattern and is constant
        gdpBNeckPt.Y = gdpFNeckPt.Y

        Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 104, colUBack)
        Call DrawCenterBack(BackFinLength - udtSetting.CbExtension, BExtension, 104, colUBack)

    End Sub

    Friend Sub AsianSheathNecklines(ByVal SideDartAngle As Double, ByVal FrontFinLength As Double,
       ByVal BackFinLength As Double, ByVal BustAdj As Double)
        'draw the Front and Back Neckline and adjust center front acordingly
        Dim FrontNecklineAdjustment As Double = 0

        GetExtensions(FExtension, BExtension) 'get any neckline extensions

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        If udtStyle.FNeckline = NecklineConstants.Crossover Or udtStyle.FNeckline = NecklineConstants.Bodice_with_Buttons Then
            FrontNecklineAdjustment = gdpBNeckPt.Y - 0.5
        End If

        ' This sub draws no centre front. Only the back gets a closure.
        Call DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, 100, colUFront)
        Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 104, colUBack)
        Call DrawCenterBack(BackFinLength - udtSetting.CbExtension, BExtension, 104, colUBack)

    End Sub

    Friend Sub StrappedFrontNecklines(ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dpNeckOffset As New Point2d

        'draw the Front Neckline with the center front drawn first
        GetExtensions(FExtension, BExtension) 'get any neckline extensions
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        ' The same dpNeckOffset is passed to the neckline first and then to the alternate centre
        ' front, so keep this call order.
        Call DrawStrappedFrontNeckline(dpNeckOffset, BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor)
        Call DrawAlternateCenterFront(dpNeckOffset, FrontFinLength - udtSetting.CfExtension, FExtension, iLayerNum, LayerColor)

    End Sub

    Friend Sub StrappedBackNecklines(ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dpNeckOffset As New Point2d

        'draw the Back Neckline with the center back drawn first
        GetExtensions(FExtension, BExtension) 'get any neckline extensions
        CalcNeckline()
        ' The back uses no bust adjustment.
        CalcNeckShoulderPoints(0)

        Call DrawStrappedBackNeckline(dpNeckOffset, BackFinLength - udtSetting.CbExtension, iLayerNum, LayerColor)
        Call DrawCenterBack(BackFinLength - udtSetting.CbExtension, BExtension, iLayerNum, LayerColor)

    End Sub

    Friend Sub AsymmetricBodiceNecklines(ByVal SideDartAngle As Double, ByVal BustAdj As Double,
       ByVal FrontFinLength As Double, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dpNeckOffset As New Point2d 'used to offset the neck pivot point, so it may be used to draw the
        Dim dpNPoint As New Point2d 'Neck Point
        Dim dpGPoint As New Point2d 'Grain line start point

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Call DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor)
        ' This call takes no layer or colour arguments.
        Call DrawRightFrontNeckline(BustAdj, SideDartAngle, FrontFinLength)
        Call GetCfNeckPoint(dpNPoint)
        ' For any other dart type, dpGPoint keeps its default value. Bodice darts start the grain
        ' line at Y 0. Directional darts start it 6 below the neck point, so a neck Y of 10 gives
        ' a start Y of 4.
        Select Case udtStyle.FDarts
            Case DartConstants.btsBodiceDart
                dpGPoint.X = dpNPoint.X
                dpGPoint.Y = 0
            Case DartConstants.btsDirectionalDarts
                dpGPoint.X = dpNPoint.X
                dpGPoint.Y = dpNPoint.Y - 6 'Drop to the grain line start point
        End Select

        dpNeckOffset.X = 0 'set the grain line text start just below the CF Neck point
        dpNeckOffset.Y = dpNPoint.Y - 1
        Call DrawGrainline(dpGPoint, dpNeckOffset)

        ' dpNeckOffset is reused for the label. With a neck Y of 10, the grain text starts at (0,
        ' 9) and the CF text at (-0.125, 8).
        dpNeckOffset.X = -0.125 'set the text block start just below the CF Neck point
        dpNeckOffset.Y = dpNPoint.Y - 2
        Call DrawCFText(dpNeckOffset)

    End Sub

End Module
