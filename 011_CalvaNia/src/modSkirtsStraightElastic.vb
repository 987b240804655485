''' <summary>
''' Drafts front and back skirt pattern pieces in matched Front/Back pairs: straight skirts with a
''' casing or elastic waist, elastic inset pleats at the side, inset pleats with a separate side
''' panel, and a ten-gore style. Each routine follows the same path. It selects a layer, loads the
''' skirt measurements into the module-wide point and width fields, computes the hem points and
''' draws the outline segment by segment. It then adds markings, adds seam allowances when
''' udtSetting.SeamAll is positive, labels the piece and moves split-off pieces apart. The fields
''' are shared scratch state, so each routine reloads them first, and
''' ElasticInsetPleatsSkirtSideBack reads dPanelHeight and FInsetLength, which only
''' ElasticInsetPleatsSkirtSideFront sets, so that front routine must run first.
''' </summary>
Module modSkirtsStraightElastic
    ''' <summary>
    ''' Shared by every routine: GetLayer receives colLayerColor together with iLayerNum, and the
    ''' seam calls later read both, so their values belong to whichever routine ran most recently.
    ''' </summary>
    Dim colLayerColor As Color
    Dim FCenterHem, FPanelHem, BCenterHem, BPanelHem, CfHem, CbHem,
        dpP0, dpP1, dpP2, BSideWaist, FSideHip, BSideHip As Point2d
    ''' <summary>
    ''' Width of the front elastic inset at panel height. Only ElasticInsetPleatsSkirtSideFront sets
    ''' it, and the side-back routine reuses it to place its separated piece.
    ''' </summary>
    Dim FInsetLength As Double = 0
    Dim BInsetLength As Double = 0
    Dim BDartPt1 As Point2d
    ''' <summary>
    ''' Height of the elastic inset above the hem line: the kick pleat height capped at the front
    ''' side hip height. It keeps its initial 0 until the front inset routine assigns it.
    ''' </summary>
    Dim dPanelHeight As Double = 0
    Dim FCwd, BCwd, FWaist, BWaist As Double
    Dim CfWaistPt, CbWaistPt, DartPoint, FMidHip, BMidHip, FSideHem, BSideHem As Point2d
    Dim BDart, FDart, SDart As Double
    Dim FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3 As Point2d
    Dim P0, P1, P2, P3, P4 As Point2d
    ''' <summary>
    ''' Starts at -1 and is handed to GetLayer before any drawing call uses it.
    ''' </summary>
    Dim iLayerNum As Integer = -1

    ''' <summary>
    ''' Casing front. It chooses a fishtail or standard hem, then one of three waist and side
    ''' treatments by udtStyle.LWaist, then optional side box pleat, train, crotch tuck, button
    ''' closure, hip dart, kick pleat and seam allowances on layer 108, and finally places the
    ''' label.
    ''' </summary>
    Friend Sub StraightCasingSkirtFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            ' Refreshes every shared waist, hip and width field. This must come first because
            ' earlier routines overwrite fields such as FSideWaist.X and CfHem.
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            ' HemShape 8 takes the fishtail hem; every other value uses the standard hemline
            ' calculation from the side hip point.
            Select Case udtStyle.HemShape
                Case 8
                    GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select
            ' The center front seam runs from the waist point to the hem point just computed, so
            ' the hem must be found first.
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            ' LWaist 3 or 12 draws a casing with a vertical side above the hip. LWaist 15 draws
            ' marked side arcs with a side placket. Any other value draws a plain waist line and a
            ' curved side to the hip.
            Select Case (udtStyle.LWaist)
                Case 3, 12
                    ' Moving the side waist straight above the side hip makes the segment down to
                    ' the hip vertical, which the casing is drawn against.
                    FSideWaist.X = FSideHip.X
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    AddLineBP(FSideWaist, FSideHip)
                Case 15
                    AddLineBP(CfWaistPt, FSideWaist)
                    FMidHip.X = FSideHip.X
                    ' The arc's middle point sits 0.25 above the side hip on the same vertical: a
                    ' hip at (-9, 16) gives a curve through (-9, 16.25) that ends at the hip.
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
            ' With a side box pleat, the pleat routine draws from hip to hem instead of the
            ' straight side seam.
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If

            ' TrainStyle 1 gives a cut-on straight train; any other value falls through to the
            ' general hem shaping between the center front hem and the side hem.
            Select Case udtStyle.TrainStyle
                Case 1
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    SkirtFrontHemShapes(CfHem, FSideHem)
            End Select


            ' Snapped again after the outline is drawn, so the closure and hip dart below always
            ' work from a side waist directly above the side hip, even when the LWaist branch kept
            ' the measured waist point.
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

            ' Allowances are added only for a positive SeamAll, and only after every outline
            ' segment of layer 108 exists.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            'add pieceName and style
            dpP0.X = -4
            ' The label sits at X = -4, 4 units below the center front waist.
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            ' The failing method's name comes from reflection so GeneralError can report where the
            ' exception arose. The back routines have no handler, so their exceptions reach the
            ' caller.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Casing back. It mirrors the front on layer 112 without the crotch tuck, then adds a kick
    ''' pleat whose condition depends on garment type, labels the piece and moves it by the back
    ''' offset.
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

        ' Snapped after drawing so the button closure and hip dart see a vertical side seam above
        ' the hip.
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

        ' Garment types 3 and 16 require BClosure 1 for the kick pleat, and other types require
        ' LClosure 4. Both also need HemlineTreatment 0 and BKickPleat set.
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
        ' The back label sits 2 units inside the center back line at X = -gdBodyWidth, so a body
        ' width of 20 gives X = -18, and 4 units below the back waist.
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, iLayerNum)

        ' The label point is overwritten with the back separation offset, so the label must be
        ' drawn before this call.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(iLayerNum, dpP0)

    End Sub

    ''' <summary>
    ''' Elastic-waist front. It draws a curved waist from center front to side, a curved side down
    ''' to the hip, a side seam whose hem end may shift and an explicit hemline, storing the waist
    ''' and hem lengths in globals.
    ''' </summary>
    Friend Sub StraightSkirtElasticFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            'draw front waist curve point + margin
            dpP0.X = -0.25
            ' The waist arc passes X = -0.25, 0.01 below the waist, so it leaves center front
            ' almost square before curving to the side waist.
            dpP0.Y = CfWaistPt.Y - 0.01
            AddArcBP(CfWaistPt, dpP0, FSideWaist)
            ' The stored waist length is the arc length of the same three points, so changing dpP0
            ' changes both the drawn curve and the stored length.
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)

            'draw front waist to hip point + margin/ tuck placket
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)

            'add filled rectangle
            FilledRectangleMarking(FSideHip)

            ' HemlineSweep 3 moves the side hem 1 unit in +X from the hip, so hip X -9 gives hem X
            ' -8 and the side seam slants; other values keep it vertical. The back routines use
            ' -1.
            If udtStyle.HemlineSweep = 3 Then
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            ' Y = 0 is the hem line used throughout this module.
            FSideHem.Y = 0

            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If
            ' With a cut-on train the hemline is left to the train routine below. Otherwise a
            ' hemline treatment gets a plain line, and no treatment lets DrawHemline draw it.
            If udtStyle.TrainStyle <> 1 Then
                If udtStyle.HemlineTreatment > 0 Then
                    AddLineBP(FSideHem, CfHem)
                Else
                    DrawHemline(FSideHem, CfHem)
                End If
            End If
            ' Stored even when the train skips drawing the hemline, and includes gdFHemlineExt,
            ' which is set elsewhere.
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

    ''' <summary>
    ''' Elastic-waist back: the same sequence as the front on the back side, ending with the label
    ''' on layer 112 and the offset move.
    ''' </summary>
    Friend Sub StraightSkirtElasticBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcSkirtDartUptake(FDart, BDart, SDart)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        'draw back waist curve point + margin
        dpP0.X = CbWaistPt.X + 0.25
        ' Relative to CbWaistPt.X, unlike the front's absolute -0.25, because the back center line
        ' sits at X = -gdBodyWidth rather than 0.
        dpP0.Y = CbWaistPt.Y - 0.01
        AddArcBP(CbWaistPt, dpP0, BSideWaist)
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)
        'draw back waist to hip point + margin/ tuck placket
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)

        ' Mirror of the front sweep: -1 in X, so hip X -11 gives hem X -12.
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
        ' Back hem length, built the same way as gdFHemline and including its extension.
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

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Side-front inset version. The front piece ends at a vertical fold line at DartPt1.X, and an
    ''' elastic inset block is outlined between the side hip and that fold line at dPanelHeight.
    ''' </summary>
    Friend Sub ElasticInsetPleatsSkirtSideFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            'find end point of pleat
            DartPt1.X = -(FCwd + FDart)
            dPanelHeight = udtSetting.KickPleatHeight
            ' Capping keeps the inset top at or below the side hip: a kick pleat height of 20 with
            ' the hip at 16 gives 16, while 10 stays 10.
            If dPanelHeight > FSideHip.Y Then
                dPanelHeight = FSideHip.Y
            End If

            'draw front waist curve point + margin
            Select Case (udtStyle.LWaist)
                Case 3, 12
                    FSideWaist.X = FSideHip.X
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
                    FMidHip.X = FSideHip.X
                    FMidHip.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select
            ' In both branches the stored waist length is the straight distance from the center
            ' front waist to the side waist, measured after any casing snap of FSideWaist.X.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            ''''''''''''''''''''''''''''''''''''
            'now draw side front panel
            'add elastic pleat line
            dpP0.X = FSideHip.X
            ' The inset's vertical edge runs from panel height up to the side hip, then a
            ' horizontal edge runs across to the fold line.
            dpP0.Y = dPanelHeight
            AddLineBP(dpP0, FSideHip)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = dPanelHeight
            AddLineBP(dpP0, dpP1)
            ' This horizontal span goes into FInsetLength, which the back routine later reads to
            ' place its separated piece.
            FInsetLength = LINELENGTH(dpP0, dpP1)
            'add elastic fold line, extend bottom of waist line
            dpP0.X = DartPt1.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            'draw side hem line
            FSideHem.X = DartPt1.X
            ' Moved onto the fold line so the hemline stops there instead of at the side seam.
            FSideHem.Y = 0

            DrawHemline(FSideHem, CfHem)
            ' This routine stores gdHemLength, not gdFHemline, and adds no hemline extension.
            gdHemLength = LINELENGTH(FSideHem, CfHem)

            If udtMeas.SeatedFigure = True Then
                DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If

            ''''''''''''  MARKINGS ''''''''''''''''
            If udtStyle.FKickPleat = True Then
                DrawFrontKickPleat(0)
            End If
            ' The straight front hemline allowance uses the moved side hem point.
            If udtSetting.SeamAll > 0 Then
                DrawStraightFrontHemline(FSideHem)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            'add pieceName and style
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Side-back inset version. It mirrors the front layout on the back, reusing dPanelHeight from
    ''' the front routine, then moves the back piece and draws the inset panel.
    ''' </summary>
    Friend Sub ElasticInsetPleatsSkirtSideBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        'find end point of pleat
        BDartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        'draw back waist curve point + margin
        Select Case (udtStyle.LWaist)
            Case 3, 12
                BSideWaist.X = BSideHip.X
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
                BMidHip.X = BSideHip.X
                BMidHip.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        ''''''''''''''''''''''''''''''''''''
        'draw back pleat elastic line
        dpP0.X = BSideHip.X
        ' dPanelHeight is not assigned here; it holds what ElasticInsetPleatsSkirtSideFront last
        ' computed, or 0 if that routine never ran.
        dpP0.Y = dPanelHeight
        AddLineBP(BSideHip, dpP0)
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        ' BDartPt1.X lies BCwd plus half of BDart inside the center back line: a body width of 20,
        ' BCwd 5 and BDart 2 give -(20 - 6) = -14.
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        AddLineBP(dpP0, dpP1)
        BInsetLength = LINELENGTH(dpP0, dpP1)
        'draw vertical fold line
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'now draw back hemline
        BSideHem.X = BDartPt1.X
        ' Moved onto the fold line so the hemline ends there.
        BSideHem.Y = 0

        DrawHemline(CbHem, BSideHem)
        ' Drawn from the center back hem toward the side, the reverse of the front's order.
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt

        ''''''''''''  MARKINGS ''''''''''''''''
        If udtSetting.SeamAll > 0 Then
            DrawStraightBackHemline(BSideHem)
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

        ' The offset uses the front inset width plus five pleat widths: FInsetLength 2.5 and
        ' PleatWidth 1 give X = -7.5.
        dpP0.X = -(FInsetLength + (5 * udtSetting.PleatWidth))
        dpP0.Y = 0
        ' Only layer 112 is moved here; SideseamInsetPanel then draws the inset panel.
        SeparatePieces(112, dpP0)
        'draw elastic panel
        SideseamInsetPanel()

    End Sub

    ''' <summary>
    ''' Inset-pleat front with a separate side panel. The center front piece on layer 108 runs from
    ''' center front to a vertical line at DartPt1.X. A side front piece on a second layer runs from
    ''' that line to the side seam and is then moved apart.
    ''' </summary>
    Friend Sub InsetPleatsElasticSkirtFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            ' The single front dart point fixes where the two pieces divide.
            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            'draw face
            RDart1.X = DartPt1.X
            ' RDart1 was moved above the dart point, so the waist line from X = 0 is horizontal
            ' and the edge from RDart1 down to the hem is vertical.
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = RDart1.X
            dpP1.Y = CfWaistPt.Y
            AddLineBP(dpP0, dpP1)

            dpP1.X = DartPt1.X
            dpP1.Y = 0
            AddLineBP(RDart1, dpP1)

            ' Marks the dart end LFDartLength below the waist on the dividing line.
            dpP0.X = DartPt1.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            FilledRectangleMarking(dpP0)


            dpP1.X = DartPt1.X
            dpP1.Y = 0
            DrawHemline(CfHem, dpP1)
            'Add Seperate Side Front Panel
            GetLayer(iLayerNum, colLayerColor, 7)
            ' Snapped above the hip so the side front edge above the hip is vertical.
            FSideWaist.X = FSideHip.X
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            ' The side front piece redraws the dividing line on its own layer as its inner edge.
            AddLineBP(dpP1, RDart1)
            FilledRectangleMarking(DartPt1)
            AddLineBP(RDart1, FSideWaist)
            ' Front waist length is the horizontal span from X = 0 to RDart1 plus the side piece's
            ' waist line, so RDart1.X = -6.5 contributes 6.5.
            gdFWaistLength = Math.Abs(RDart1.X) + LINELENGTH(RDart1, FSideWaist)

            ' LClosure 21 draws closure markings from side waist to hip instead of a plain seam.
            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(FSideWaist, FSideHip)
                Case Else
                    AddLineBP(FSideWaist, FSideHip)
            End Select

            ' Same sweep rule as the other fronts: +1 in X for HemlineSweep 3.
            If udtStyle.HemlineSweep = 3 Then
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            FSideHem.Y = 0

            AddLineBP(FSideHip, FSideHem)

            FilledRectangleMarking(FSideHip)

            dpP1.X = DartPt1.X
            dpP1.Y = 0
            DrawHemline(FSideHem, dpP1)

            '''''''''''''''''''''''''' MARKINGS ''''''''''''''''''''''''
            If udtMeas.SeatedFigure = True Then
                DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If


            ' Allowances go on the center front layer first, then the side front straight hemline
            ' and its layer 109 seams.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)

                DrawStraightSideFrontHemline(DartPt1.X, FSideHip, 0)
                AddSeams(109, colLSFront, True)
            End If

            ' Labels sit 0.5 past the dividing line and 2 past the side hip, each 4 units below
            ' the waist.
            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"

            DrawText(dpP0, 109)

            ' The side front label point is reused for the front separation offset, and only layer
            ' 109 is moved, so the center front piece stays in place.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(109, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Inset-pleat back. The center back piece stops at kick pleat height with a horizontal edge,
    ''' while a side back piece runs from the dart line to the side seam and down to the hem. Both
    ''' are separated before BackInsetPanel draws the inset.
    ''' </summary>
    Friend Sub InsetPleatsElasticSkirtBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
        ' Giving LDart1 the dart point's X keeps the dividing edge vertical from waist to hem.
        LDart1.X = DartPt1.X

        'draw back dartpoint/waist Width + margin
        dpP1.X = CbWaistPt.X
        ' The center back line is drawn only down to KickPleatHeight, where the horizontal edge to
        ' the dart line closes the piece.
        dpP1.Y = udtSetting.KickPleatHeight
        DrawCB(CbWaistPt, dpP1)
        'draw left side of dart
        AddLineBP(CbWaistPt, LDart1)
        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight
        AddLineBP(dpP0, LDart1)

        'add rectangle to the dart point
        FilledRectangleMarking(DartPt1)
        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight
        dpP1.X = CbWaistPt.X
        dpP1.Y = udtSetting.KickPleatHeight
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            'draw center back seam line
            dpP1.X = -gdBodyWidth
            ' With seams, the center back line is extended SeamAll above the waist: a waist Y of
            ' 24 with SeamAll 0.625 reaches 24.625.
            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
            DrawCB(CbWaistPt, dpP1)
            ' add horizontal seam line
            dpP0.X = -gdBodyWidth
            ' This segment stays on the center back line at X = -gdBodyWidth and extends SeamAll
            ' below kick pleat height, for example from 10 down to 9.375.
            dpP0.Y = udtSetting.KickPleatHeight
            dpP1.X = -gdBodyWidth
            dpP1.Y = udtSetting.KickPleatHeight - udtSetting.SeamAll
            DrawCB(dpP0, dpP1)
        End If

        ' Add Seperate dart and side back panel
        GetLayer(iLayerNum, colLayerColor, 8)
        ' Side waist snapped above the side hip before the side back outline is drawn.
        BSideWaist.X = BSideHip.X
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        AddLineBP(LDart1, dpP1)
        FilledRectangleMarking(DartPt1)

        AddLineBP(LDart1, BSideWaist)
        ' Back waist length is the X distance from the center back line to LDart1 plus the side
        ' back waist line: a body width of 20 and LDart1.X -15 give 5 for the first term.
        gdBWaistLength = Math.Abs(-gdBodyWidth - LDart1.X) + LINELENGTH(LDart1, BSideWaist)
        Select Case udtStyle.LClosure
            Case 21
                DrawMarkings(BSideWaist, BSideHip)
            Case Else
                AddLineBP(BSideWaist, BSideHip)
        End Select

        ' Mirror of the front sweep: -1 in X for HemlineSweep 3.
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = 0

        AddLineBP(BSideHip, BSideHem)

        FilledRectangleMarking(BSideHip)

        dpP1.X = DartPt1.X
        dpP1.Y = 0
        DrawHemline(BSideHem, dpP1)

        ' Layer 112 seams come first, then the side back straight hemline allowance and its layer
        ' 113 seams.
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
            DrawStraightSideBackHemline(DartPt1.X, BSideHip, 0)
            'add side back seam
            AddSeams(113, colLSBack, True)
        End If

        'add pieceName and style
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' The side back label sits 1 unit past BCwd plus half of BDart from the center back line:
        ' width 20, BCwd 5 and BDart 2 give X = -13.
        dpP0.X = -(gdBodyWidth - (BCwd + (BDart / 2) + 1))
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        ' The side back takes the standard back offset, and the center back piece is then moved 3
        ' units further in -X, so both layers move here.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(113, dpP0)

        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

        ' Drawn after both pieces are placed.
        BackInsetPanel()

    End Sub

    ''' <summary>
    ''' Ten-gore front. It splits the front at two dart points into a center front gore (108), a
    ''' center panel (109) and a side front panel (110). The waist length is summed across all
    ''' three, and the hems are shaped by the princess-panel hem routine.
    ''' </summary>
    Friend Sub StraightTenGoredElasticSkirtFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' The center front hem is forced to the origin, and each gore's hem corner sits on Y =
            ' 0 directly below its dart point; these feed SkirtFrontPrincessPanelHemShapes.
            CfHem.X = 0
            CfHem.Y = 0
            FCenterHem.X = DartPt1.X
            FCenterHem.Y = CfHem.Y
            FPanelHem.X = DartPt2.X
            FPanelHem.Y = CfHem.Y

            ' All four dart legs are moved above their dart points, so every gore edge from waist
            ' to dart point is vertical.
            RDart1.X = DartPt1.X
            LDart1.X = DartPt1.X
            RDart2.X = DartPt2.X
            LDart2.X = DartPt2.X
            AddLineBP(CfWaistPt, RDart1)
            ' Assigned here and then added to for each later gore, so this assignment must stay
            ' ahead of the += lines.
            gdFWaistLength = LINELENGTH(CfWaistPt, RDart1)
            AddLineBP(RDart1, DartPt1)

            dpP0.X = DartPt1.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            FilledRectangleMarking(dpP0)

            ' The kick pleat is drawn while the center front layer is current.
            If udtStyle.FKickPleat = True Then
                DrawFrontKickPleat(0)
            End If

            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

            'Center Panel
            GetLayer(iLayerNum, colLayerColor, 7)

            ' The front's middle gore uses the L leg of dart 1 and the R leg of dart 2; the back
            ' uses the reverse.
            AddLineBP(LDart1, DartPt1)
            FilledRectangleMarking(DartPt1)
            AddLineBP(RDart2, DartPt2)
            FilledRectangleMarking(DartPt2)
            AddLineBP(LDart1, RDart2)
            gdFWaistLength += LINELENGTH(LDart1, RDart2)

            dpP0.X = DartPt2.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Center Front"
            DrawText(dpP0, 109)

            'draw grainline
            dpP0.X = DartPt2.X + 1
            ' Grainline 1 unit past the second dart line, from 1 below the side waist down to 1
            ' above the hem.
            dpP0.Y = FSideWaist.Y - 1
            dpP1.X = DartPt2.X + 1
            dpP1.Y = 1
            DrawGrainline(dpP0, dpP1)

            'Panel Side Front
            GetLayer(iLayerNum, colLayerColor, 5)

            AddLineBP(LDart2, DartPt2)
            FilledRectangleMarking(DartPt2)

            ' LWaist 3 gives a straight waist to a side waist snapped above the hip, with an
            ' optional closure marking. Other values curve both the waist and the side above the
            ' hip.
            Select Case udtStyle.LWaist
                Case 3
                    'HIP FRONT
                    FSideWaist.X = FSideHip.X
                    AddLineBP(LDart2, FSideWaist)
                    gdFWaistLength += LINELENGTH(LDart2, FSideWaist)
                    Select Case udtStyle.LClosure
                        Case 21
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    ' The arc's middle point is 0.25 in -X and 0.01 below LDart2, so the curve
                    ' starts nearly level at the dart leg.
                    dpP1.X = LDart2.X - 0.25
                    dpP1.Y = LDart2.Y - 0.01
                    AddArcBP(LDart2, dpP1, FSideWaist)
                    gdFWaistLength += LENGTHOFARC(LDart2, dpP1, FSideWaist)

                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            If udtStyle.HemlineSweep = 3 Then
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

            dpP1.X = FSideHip.X + 0.25
            dpP1.Y = FSideHip.Y
            FilledRectangleMarking(FSideHip)

            ' Side front grainline 1.5 units past the side hip, with the same vertical extent as
            ' the center panel's.
            dpP0.X = FSideHip.X + 1.5
            dpP0.Y = FSideWaist.Y - 1
            dpP1.X = FSideHip.X + 1.5
            dpP1.Y = 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 110)

            ' Hem shaping receives every hem corner and dart leg at once, after all three gores'
            ' outlines exist.
            SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, RDart1, LDart1, RDart2, LDart2, DartPt1, DartPt2, FSideHip, FSideHem)

            ' Each of the three layers gets its own allowance in its own color.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
                AddSeams(109, colLSFront, True)
                AddSeams(110, colLSSFront, True)
            End If
            ' Only panels 109 and 110 move, and the side front lands 3 units further in -X than
            ' the center panel, so an offset X of -12 places it at -15.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(109, dpP0)
            dpP0.X = dpP0.X - 3
            dpP0.Y = 0
            SeparatePieces(110, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Ten-gore back. It mirrors the front with a center back gore (112), a center back panel (113)
    ''' and a side back panel (114).
    ''' </summary>
    Friend Sub StraightTenGoredElasticSkirtBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' The center back hem sits on Y = 0 below the waist point, and the gore hem corners sit
        ' below their dart points.
        CbHem.X = CbWaistPt.X
        CbHem.Y = 0
        BCenterHem.X = DartPt1.X
        BCenterHem.Y = 0
        BPanelHem.X = DartPt2.X
        BPanelHem.Y = 0

        RDart1.X = DartPt1.X
        LDart1.X = DartPt1.X
        RDart2.X = DartPt2.X
        LDart2.X = DartPt2.X
        AddLineBP(CbWaistPt, LDart1)
        ' The back waist length starts here and grows with each gore, with the same ordering rule
        ' as the front.
        gdBWaistLength = LINELENGTH(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)

        FilledRectangleMarking(DartPt1)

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
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        'Add Seperate back Panel
        GetLayer(iLayerNum, colLayerColor, 8)

        ' The center back panel runs from RDart1 to LDart2, the mirror of the front's LDart1 to
        ' RDart2.
        AddLineBP(RDart1, DartPt1)
        FilledRectangleMarking(DartPt1)
        AddLineBP(LDart2, DartPt2)
        FilledRectangleMarking(DartPt2)
        AddLineBP(RDart1, LDart2)
        gdBWaistLength += LINELENGTH(RDart1, LDart2)

        dpP0.X = DartPt1.X + 1
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = DartPt1.X + 1
        dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = DartPt1.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Center Back"
        DrawText(dpP0, 113)


        ' Switches to the layer later labeled and seamed as 114.
        GetLayer(iLayerNum, colLayerColor, 6)
        'Add Seperate side panel
        AddLineBP(RDart2, DartPt2)
        FilledRectangleMarking(DartPt2)

        Select Case udtStyle.LWaist
            Case 3
                BSideWaist.X = BSideHip.X
                AddLineBP(RDart2, BSideWaist)
                gdBWaistLength += LINELENGTH(RDart2, BSideWaist)
                Select Case udtStyle.LClosure
                    Case 21
                        DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        AddLineBP(BSideWaist, BSideHip)
                End Select
            Case Else
                ' The curve's middle point is 0.25 in +X and 0.01 below RDart2, the mirror of the
                ' front's -0.25.
                dpP1.X = RDart2.X + 0.25
                dpP1.Y = RDart2.Y - 0.01
                AddArcBP(RDart2, dpP1, BSideWaist)
                gdBWaistLength += LENGTHOFARC(RDart2, dpP1, BSideWaist)
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)
        End Select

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
        FilledRectangleMarking(BSideHip)

        ' Side back grainline 2 units from the side hip in -X.
        dpP0.X = BSideHip.X - 2
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 2
        dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = DartPt2.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 114)

        ' The back passes LDart1 before RDart1, the reverse of the front call, matching the
        ' mirrored leg naming.
        SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, LDart1, RDart1, RDart2, LDart2, DartPt1, DartPt2, BSideHip, BSideHem)
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
            AddSeams(113, colLSBack, True)
            AddSeams(114, colLSSBack, True)
        End If
        ' All three back layers move: 114 by the back offset, then 113 and 112 each 3 units
        ' further in -X, so an offset X of -10 gives -13 and -16.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(114, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(113, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub

End Module
