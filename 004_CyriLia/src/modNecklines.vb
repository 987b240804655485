Module modNecklines

    ''' <summary>
    ''' FExtension and BExtension are shared by every sub here and are overwritten by each
    ''' GetExtensions call.
    ''' </summary>
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    ''' <summary>
    ''' Every sub except AsymmetricBodiceNecklines takes a HemAllowance parameter that hides this
    ''' field.
    ''' </summary>
    Private HemAllowance As Double = 0

    'Creates the front neckline and centerfront
    Friend Sub DrawNecklineFront(ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal BustAdj As Double,
                                  ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim PassSideDartAngle As Double = 0

        'Adjust for different cup sizes.
        BustCupAdjustment(BustAdj)

        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)

        'Gather information about the neckline
        CalcNeckline()

        'Calculate the neck/shoulder point of the front
        CalcNeckShoulderPoints(BustAdj)

        'Draw the front neckline
        If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            ' ULengths 1 to 3 use the full front length. All other lengths subtract CfExtension
            ' from the neckline and centre front alike.
            DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor)
            'front cf
            DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength, FExtension, HemAllowance, iLayerNum, LayerColor)
        Else
            DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, iLayerNum, LayerColor)
            'front cf
            DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension,
                            HemAllowance, iLayerNum, LayerColor)
        End If


    End Sub

    Friend Sub DrawNecklineBack(ByVal BackFinLength As Double, ByVal HemAllowance As Double, iLayerNum As Integer,
                                LayerColor As Color)
        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)

        'Gather information about the neckline
        Call CalcNeckline()

        'Calculate the neck/shoulder point of the front
        CalcNeckShoulderPoints(0)

        ' This runs before the early exit below, so it also applies to styles that draw nothing.
        If udtGlobal.InterfaceStyle = 1 Then AllFormSettings.EnableNeckShape()
        ' BNecklines 9 and 10 stop after the neck points are computed and draw no back neckline or
        ' centre back.
        Select Case udtStyle.BNeckline
            Case Is = 9, Is = 10
                Exit Sub
            ' ULength 3 subtracts CbExtension here, unlike in Case Else. ULengths other than 0 and
            ' 3 draw nothing for these styles.
            Case 39, 40 'Vest and Overdress
                Select Case udtStyle.ULength
                    Case Is = 0, Is = 3
                        ' With a shelf bra the back neckline is skipped, but the centre back is
                        ' still drawn.
                        If gbShelfBra = False Then
                            Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, iLayerNum, LayerColor)
                        End If
                        Call modNecklineClosuresBack.DrawCenterBack(BackFinLength - udtSetting.CbExtension,
                                                                    HemAllowance, BExtension, iLayerNum, LayerColor)
                End Select
            Case Else
                ' Same length rule as the front: ULengths 1 to 3 keep the full back length, and
                ' all others subtract CbExtension.
                If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                    If gbShelfBra = False Then
                        Call DrawBackNeckline(BackFinLength, iLayerNum, LayerColor)
                    End If
                    Call modNecklineClosuresBack.DrawCenterBack(BackFinLength, HemAllowance, BExtension, iLayerNum,
                                                                LayerColor)
                Else
                    If gbShelfBra = False Then
                        Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, iLayerNum, LayerColor)
                    End If
                    Call modNecklineClosuresBack.DrawCenterBack(BackFinLength - udtSetting.CbExtension,
                                                                HemAllowance, BExtension, iLayerNum, LayerColor)
                End If
        End Select


    End Sub
    ''' <summary>
    ''' Raglan styles always subtract both extensions and draw on fixed layers: 100 for the front,
    ''' 104 for the back.
    ''' </summary>
    Friend Sub RaglanNecklines(ByVal BustAdj As Double, ByVal FinLength As Double, ByVal BackFinLength As Double, ByVal HemAllowance As Double)
        Dim PassSideDartAngle As Double = 0

        'Gather information about the neckline
        Call CalcNeckline()

        'Calculate the neck/shoulder point of the front
        CalcNeckShoulderPoints(BustAdj)

        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)


        'RAGLAN BLB
        'Draw the front neckline
        If udtStyle.FNeckline <> 29 Then
            ' FNeckline 29 draws no raglan front neckline, but the centre front below is still
            ' drawn.
            DrawRaglanFrontNeckline(FinLength, BustAdj)
        End If


        'DRAW CF FOR RAGLAN
        DrawCenterFront(PassSideDartAngle, BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance,
                        100, colUFront)

        'DRAW NECKLINE BACK
        DrawRaglanBackNeckline()

        'DRAW CB FOR RAGLAN
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
    End Sub
    ''' <summary>
    ''' The front keeps its full length and only the back subtracts CbExtension.
    ''' </summary>
    Friend Sub OversizedShirtNecklines(ByVal FrontFinLength As Double, ByVal BackFinLength As Double, ByVal HemAllowance As Double)
        Dim SideDartAngle As Double = 0
        Dim BustAdj As Double = 0

        'Gather information about the neckline
        CalcNeckline()

        'Calculate the neck/shoulder point of the front
        CalcNeckShoulderPoints(0)

        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)

        ' Levels the back neck point with the front one before either neckline is drawn. Keep this
        ' after CalcNeckShoulderPoints.
        gdpBNeckPt.Y = gdpFNeckPt.Y

        'DRAW THE FRONT NECKLINE
        If udtStyle.FNeckline <> 29 Then
            ' An oversized shirt uses no bust adjustment or side dart, so both are passed as 0.
            DrawFrontNeckline(0, 0, FrontFinLength, 100, colUFront)
        End If


        'DRAW CF 
        DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

        'DRAW THE BACK NECKLINE
        DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 104, colUBack)

        'DRAW CB
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)

    End Sub
    Friend Sub OversizedShirtBackNeckline(ByVal FrontFinLength As Double, ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        Dim bustadj As Double = 0
        Dim sidedartAngle As Double = 0

        'Gather information about the neckline
        CalcNeckline()

        'Calculate the neck/shoulder point of the back
        CalcNeckShoulderPoints(0)

        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)

        ' Same levelling as in OversizedShirtNecklines, so the back neck matches the front.
        gdpBNeckPt.Y = gdpFNeckPt.Y

        'DRAW THE BACK NECKLINE
        DrawBackNeckline(BackFinLength - udtSetting.CbExtension, iLayerNum, LayerColor)

        'DRAW CB
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, iLayerNum, LayerColor)

    End Sub
    ''' <summary>
    ''' Draws no centre front. Only the back is shortened by CbExtension.
    ''' </summary>
    Friend Sub AsianSheathNecklines(ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal BackFinLength As Double, ByVal BustAdj As Double, ByVal HemAllowance As Double)
        Dim PassSideDartAngle As Double = 0

        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)

        'Gather information about the neckline
        Call CalcNeckline()

        'Calculate the neck/shoulder point of the front
        CalcNeckShoulderPoints(BustAdj)

        'Draw the front neckline

        If udtStyle.FNeckline = 6 Or udtStyle.FNeckline = 7 Then
            PassSideDartAngle = gdpBNeckPt.Y - 0.5
        End If
        DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, 100, colUFront)

        'Draw the back neckline
        DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 104, colUBack)

        'DRAW THE CB CLOSURE
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
    End Sub

    Friend Sub StrappedFrontNecklines(ByVal SideDartAngle As Double, ByVal FrontFinLength As Double,
                                      ByVal BustAdj As Double,
                                      ByVal HemAllowance As Double, ByVal iLayerNum As Integer,
                                      ByVal LayerColor As Color)

        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)

        'Gather information about the neckline
        Call CalcNeckline()

        'Calculate the neck/shoulder point of the front
        Call CalcNeckShoulderPoints(BustAdj)

        'Draw the front neckline
        Dim alternateCenterNeckPt As Point2d
        ' The neckline and the centre front share this point; keep the neckline call first.
        DrawStrappedFrontNeckline(alternateCenterNeckPt, BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor)

        'DRAW CF 
        DrawAlternateCenterFront(alternateCenterNeckPt, FrontFinLength - udtSetting.CfExtension, FExtension,
                                 HemAllowance, iLayerNum, LayerColor)

    End Sub

    Friend Sub StrappedBackNecklines(ByVal BackFinLength As Double, ByVal HemAllowance As Double, iLayerNum As Integer,
                                     LayerColor As Color)
        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)

        'Gather information about the neckline
        CalcNeckline()

        'Calculate the neck/shoulder point of the back
        CalcNeckShoulderPoints(0)

        'Draw the back neckline
        Dim alternateCenterNeckPt As New Point2d
        ' The back centre line uses the standard DrawCenterBack, not the alternate point.
        DrawStrappedBackNeckline(alternateCenterNeckPt, BackFinLength - udtSetting.CbExtension, iLayerNum, LayerColor)

        'Draw CB
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, iLayerNum, LayerColor)

    End Sub
    Friend Sub AsymmetricBodiceNecklines(ByVal SideDartAngle As Double, ByVal BustAdj As Double,
                                         ByVal FrontFinLength As Double, ByVal BackFinLength As Double)

        Dim CurveAdj As Double = 0

        'Gather information about the neckline
        CalcNeckline()

        'Calculate the neck/shoulder point of the front
        If udtStyle.FNeckline = 6 Or udtStyle.FNeckline = 7 Then
            'Add up the bustdart intake this cannot be a dart in the scoop.
            CurveAdj = gdpBNeckPt.Y - 0.5
        End If
        ' This sub has no HemAllowance parameter, so this sets the module-level field. The centre
        ' back below reads udtSetting.SeamAll directly. BExtension is refreshed here by
        ' GetExtensions.
        HemAllowance = udtSetting.SeamAll
        'Get center front and center back extensions
        GetExtensions(FExtension, BExtension)
        CalcNeckShoulderPoints(BustAdj)
        'Draw the front neckline
        DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, 100, colUFront)

        ' Asymmetric bodices draw the right front as well as the standard front, with the same
        ' bust and dart values.
        DrawRightFrontNeckline(BustAdj, SideDartAngle, FrontFinLength)

        'Draw the back neckline
        DrawBackNeckline(BackFinLength, 104, colUBack)
        'DRAW THE CB CLOSURE
        DrawCenterBack(BackFinLength, udtSetting.SeamAll, BExtension, 104, colUBack)
    End Sub

End Module
