' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modSkirtsStraightElastic

    Dim FCenterHem, FPanelHem, BCenterHem, BPanelHem, CfHem, CbHem,
        dpP0, dpP1, dpP2, BSideWaist, FSideHip, BSideHip As Point2d
    Dim P0, P1, P2, P3, P4 As Point2d
    Dim colLayerColor As Color
    Dim CfWaistPt, CbWaistPt, DartPoint, FMidHip, BMidHip, FSideHem, BSideHem As Point2d
    Dim FCwd, BCwd, FWaist, BWaist As Double
    Dim FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3 As Point2d
    Dim iLayerNum As Integer = -1
    Dim BDartPt1 As Point2d
    Dim BDart, FDart, SDart As Double
    Dim FInsetLength As Double = 0
    Dim BInsetLength As Double = 0
    Dim dPanelHeight As Double = 0

    Friend Sub StraightSkirtElasticFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            'draw front waist curve point + margin
            dpP0.X = -0.25
            dpP0.Y = CfWaistPt.Y - 0.01
            AddArcBP(CfWaistPt, dpP0, FSideWaist)
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)

            'draw front waist to hip point + margin/ tuck placket
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)

            'add filled rectangle
            FilledRectangleMarking(FSideHip)

            If udtStyle.HemlineSweep = 3 Then
                ' The side hem moves 1 unit toward centre front, narrowing the hem at the side
                ' seam. The back does the same with -1, because its centre lies the opposite way.
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            FSideHem.Y = 0

            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If
            ' A straight cut-on train (TrainStyle 1) draws its own hem, so the side-to-centre hem
            ' line is skipped.
            If udtStyle.TrainStyle <> 1 Then
                ' A hem treatment gets a plain line here, while the default gets the hemline
                ' marking.
                If udtStyle.HemlineTreatment > 0 Then
                    AddLineBP(FSideHem, CfHem)
                Else
                    DrawHemline(FSideHem, CfHem)
                End If
            End If
            ' The recorded hem length includes gdFHemlineExt, so it is more than the drawn line
            ' whenever the extension is non-zero.
            gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            Select Case udtStyle.TrainStyle
                Case 1
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, FSideHem)
            End Select

            If udtMeas.SeatedFigure = True Then
                DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If
            ''''''''''''  MARKINGS ''''''''''''''''
            If udtMeas.SeatedFigure = True Then
                DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If
            If udtStyle.FKickPleat = True Then
                DrawFrontKickPleat(0)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            'add pieceName and style
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    Friend Sub StraightSkirtElasticBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        ' The dart uptake is computed into the shared FDart, BDart and SDart before the hem is
        ' drawn.
        CalcSkirtDartUptake(FDart, BDart, SDart)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        'draw back waist curve point + margin
        dpP0.X = CbWaistPt.X + 0.25
        dpP0.Y = CbWaistPt.Y - 0.01
        AddArcBP(CbWaistPt, dpP0, BSideWaist)
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)
        'draw back waist to hip point + margin/ tuck placket
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)

        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = 0

        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideHip, BSideHem)
        End If

        'add filled rectangle
        FilledRectangleMarking(BSideHip)

        'draw side hem line
        If udtStyle.TrainStyle <> 1 Then
            If udtStyle.HemlineTreatment > 0 Then
                AddLineBP(BSideHem, CbHem)
            Else
                DrawHemline(BSideHem, CbHem)
            End If
        End If
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        Select Case giGarmentType
            Case 3, 16
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then
                    DrawBackKickPleat(0)
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then
                    DrawBackKickPleat(0)
                End If
        End Select

        'add pieceName and style
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' The label is drawn before dpP0 is replaced by the layout offset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)

    End Sub

    Friend Sub StraightCasingSkirtFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Select Case udtStyle.HemShape
                Case 8
                    GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            Select Case (udtStyle.LWaist)
                Case 3, 12
                    ' A casing waist takes the side straight up from the hip, so the side seam
                    ' above the hip is a vertical line.
                    FSideWaist.X = FSideHip.X
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    AddLineBP(FSideWaist, FSideHip)
                Case 15
                    AddLineBP(CfWaistPt, FSideWaist)
                    FMidHip.X = FSideHip.X
                    ' The arc's middle point sits directly above the hip, 0.25 up. This keeps the
                    ' curve from the waist side meeting the hip vertically.
                    FMidHip.Y = FSideHip.Y + 0.25
                    DrawArcMarkings(FSideWaist, FMidHip, FSideHip)
                    FrontSidePlacketClosure(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
                    FMidHip.X = FSideHip.X
                    FMidHip.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select
            FilledRectangleMarking(FSideHip)
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If

            Select Case udtStyle.TrainStyle
                Case 1
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, FSideHem)
            End Select


            ' This is reset after the waist is drawn, because the placket, arc and plain waist
            ' cases drew from the original FSideWaist. The closure and hip dart below need a
            ' vertical side above the hip.
            FSideWaist.X = FSideHip.X
            If udtMeas.SeatedFigure = True Then
                DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If
            If udtStyle.LClosure = 21 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            If udtMeas.SeatedFigure = True Then
                DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If

            If udtStyle.FKickPleat = True Then
                DrawFrontKickPleat(0)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            'add pieceName and style
            dpP0.X = -4
            ' The piece name and style sit 4 units below the waist, near centre front.
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' This has no error handler, so any exception reaches the caller. The front methods report
    ''' theirs through GeneralError.
    ''' </summary>
    Friend Sub StraightCasingSkirtBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        Select Case udtStyle.HemShape
            Case 8
                GetBackFishTailHem(CbHem, BSideHem)
            Case Else
                CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        End Select
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        Select Case (udtStyle.LWaist)
            Case 3, 12
                BSideWaist.X = BSideHip.X
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                AddLineBP(BSideWaist, BSideHip)
            Case 15
                AddLineBP(CbWaistPt, BSideWaist)
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25
                DrawArcMarkings(BSideWaist, BMidHip, BSideHip)
                BackSidePlacketClosure(CbWaistPt, BSideWaist, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideHip, BSideHem)
        End If
        FilledRectangleMarking(BSideHip)

        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        BSideWaist.X = BSideHip.X
        If udtStyle.LClosure = 21 Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        If udtMeas.SeatedFigure = True Then
            DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        ' A back kick pleat needs BKickPleat and a hem treatment of 0. The closure field that must
        ' also match depends on the garment type.
        Select Case giGarmentType
            Case 3, 16
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then
                    DrawBackKickPleat(0)
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then
                    DrawBackKickPleat(0)
                End If
        End Select

        'add pieceName and style
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, iLayerNum)

        ' dpP0 is reused for the layout offset. The label must be drawn before this call
        ' overwrites it.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(iLayerNum, dpP0)

    End Sub

End Module
