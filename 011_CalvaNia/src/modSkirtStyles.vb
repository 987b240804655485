' Drafts straight skirt pattern pieces, front and back, in darted and gored (panelled) forms, by
' calling shared drafting helpers that compute points and add lines, arcs and markings to the
' active CAD layer. Each routine first picks a layer and colour, then fills the module-level
' points through GetSkirtDimensions and a hemline calculation. Every later step reads those same
' points, so these calls must come first. Drawing then follows a fixed order: center seams, waist
' and darts, side seam, side hem, hem shaping, optional closures and seated-figure darts, seam
' allowance, then labels. Gored styles split each half into two layers (108/109 front, 112/113
' back) and then move a layer with SeparatePieces so the panels sit apart.
Option Strict Off
Option Explicit On

Imports System.Reflection
Imports CADEngineCameo
Partial Module modSkirtStyles

    ''' <summary>
    ''' Colour filled alongside iLayerNum by GetLayer and handed with it to the seam routines.
    ''' </summary>
    Private colLayerColor As Color

    ' Straight Skirt Hem Variables
    Private HemAllowance As Double = 0.0#
    ''' <summary>
    ''' FCenterHem and BCenterHem sit straight below the gored dart tip at the center hem's height;
    ''' they end the panel seam for cut-on trains and feed the princess hem shaping.
    ''' </summary>
    Private FCenterHem As Point2d = Nothing
    Private FPanelHem As Point2d = Nothing
    Private BCenterHem As Point2d = Nothing
    Private BPanelHem As Point2d = Nothing

    ' Tulip Skirt Variables
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Center front and center back hem points, set by the hemline calculations and then read by
    ''' the seam, hem-shape and train routines.
    ''' </summary>
    Private CfHem As Point2d = Nothing
    Private CbHem As Point2d = Nothing
    ''' <summary>
    ''' Scratch points reused for label positions, hip-line ends and marking ends; each use sets
    ''' both X and Y just before the call that reads them.
    ''' </summary>
    Private dpP0 As Point2d = Nothing
    Private dpP1 As Point2d = Nothing
    Private dpP2 As Point2d = Nothing

    Private BSideWaist As Point2d = Nothing
    Private FSideHip As Point2d = Nothing
    Private BSideHip As Point2d = Nothing
    Private FInsetLength As Double = 0.0#
    Private BInsetLength As Double = 0.0#
    Private BDartPt1 As Point2d = Nothing

    Private dPanelHeight As Double = 0.0#

    ''' <summary>
    ''' Widths and waist lengths filled by GetSkirtDimensions together with the waist and hip
    ''' points; FWaist and BWaist are later copied to the global waist lengths.
    ''' </summary>
    Private FCwd As Double = 0.0#
    Private BCwd As Double = 0.0#
    Private FHip As Double = 0.0#
    Private BHip As Double = 0.0#
    Private FWaist As Double = 0.0#
    Private BWaist As Double = 0.0#

    Private CfWaistPt As Point2d = Nothing
    Private CbWaistPt As Point2d = Nothing
    Private dAngle As Double = 0.0#

    Private DartPoint As Point2d = Nothing
    ''' <summary>
    ''' Middle points of the side seam arcs, placed 0.25 above the side hip in Y.
    ''' </summary>
    Private FMidHip As Point2d = Nothing
    Private BMidHip As Point2d = Nothing
    Private FSideHem As Point2d = Nothing
    Private BSideHem As Point2d = Nothing
    Private BDart As Double = 0.0#
    Private FDart As Double = 0.0#
    Private FSideWaist As Point2d = Nothing

    ''' <summary>
    ''' Dart leg and tip points; the gored routines use only the first set, which the one-dart
    ''' calculators fill.
    ''' </summary>
    Private LDart1 As Point2d = Nothing
    Private DartPt1 As Point2d = Nothing
    Private RDart1 As Point2d = Nothing
    Private RDart2 As Point2d = Nothing
    Private LDart2 As Point2d = Nothing
    Private DartPt2 As Point2d = Nothing
    Private RDart3 As Point2d = Nothing
    Private LDart3 As Point2d = Nothing
    Private DartPt3 As Point2d = Nothing
    Private LegLength As Double = 0.0#
    '=== Godet
    Private P0 As Point2d = Nothing
    Private P1 As Point2d = Nothing
    Private P2 As Point2d = Nothing
    Private P3 As Point2d = Nothing
    Private P4 As Point2d = Nothing

    Private FExtension As Double = 0.0#
    Private BExtension As Double = 0.0#
    Private Casing As Double = 0.0#

    ''' <summary>
    ''' Passed to GetLayer at the start of every routine and then to the seam routines with
    ''' colLayerColor.
    ''' </summary>
    Private iLayerNum As Int32 = -1


    '##############################################
    '---Subv-St-RighD---                     NEW
    '##############################################
    Friend Sub StraightDartedSkirtFront()
        Try
            ' GetLayer is called with 1 here and with 2 in the back routines; the front pieces end
            ' up on layer 108.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' Get Dimensions
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' Calculate Skirt Hemlines
            Select Case udtStyle.HemShape
                ' HemShape 8 uses the fishtail hem; any other shape derives the hem from FSideHip,
                ' so GetSkirtDimensions must already have set it.
                Case 8
                    Call GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select

            ' draw front seams
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            ' draw waistline and darts
            Select Case udtStyle.LWaist
                ' An elastic waist (LWaist 8) overrides the dart count; otherwise NumFWaistDarts
                ' selects one, two or three darts, and any other count, including 0, draws a plain
                ' waist from center front to side waist.
                Case 8
                    Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    Else
                        ' no darts
                        Call AddLineBP(CfWaistPt, FSideWaist)
                    End If
            End Select
            ' Stores FWaist as computed by GetSkirtDimensions, not a length measured from the
            ' drawn waist.
            gdFWaistLength = FWaist
            ' The side seam from waist to hip is an arc through a point 0.25 higher in Y than the
            ' hip; for example, a hip at (9, -8) gives a middle point of (9, -7.75).
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            '===
            ' hip line
            If giGarmentType = 1 Then
                ' For garment type 1, the hip line runs from X = 0 to the side hip, and the third
                ' argument is dpP0.X - 2, which is -2.
                dpP0.X = 0
                dpP0.Y = FSideHip.Y
                gsPieceName = "Hip Line"
                Call DrawSloperMarkings(dpP0, FSideHip, dpP0.X - 2)
            End If

            ' side hip
            Call FilledRectangleMarking(FSideHip)

            ' side hemline
            If udtStyle.SsBoxPleat Then
                ' A side box pleat replaces the straight side line from hip to hem.
                Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                ' width of hemline at side
                Call AddLineBP(FSideHip, FSideHem)
            End If
            '=== Train
            Select Case udtStyle.TrainStyle
                Case 1
                    ' TrainStyle 1 extends the hem into a cut-on train; every other value draws
                    ' the selected hem shape between center and side hem.
                    Call CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    Call SkirtFrontHemShapes(CfHem, FSideHem)
            End Select
            '=== Slacks
            ' draw crotch tuck
            If udtMeas.SeatedFigure = True Then
                ' For a seated figure, both a crotch tuck and a front hip dart on layer 108 are
                ' added.
                Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If
            ' add one-way button closure
            If udtStyle.LClosure = 21 Then
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            ' seated figure
            If udtMeas.SeatedFigure Then
                Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If
            ' add seam allowance
            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
            '=== Piece Name
            dpP0.X = -6
            ' The label is placed at X = -6 and 4 below the center-front waist; gsPieceName is
            ' global, so it is set right before each label call.
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)
            ' The front kick pleat is drawn after the label and seam allowance.
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)
        Catch ex As Exception
            ' Any exception is reported with this routine's name and is not passed to the caller.
            Call GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    '##############################################
    '---Subv-St-FroD---                     NEW
    '##############################################
    Friend Sub StraightDartedSkirtBack()
        ' This routine mirrors the front with back points, layer 112 and the back colour; it has
        ' no exception handler of its own.
        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' Get Dimensions
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Calculate Skirt Hemlines
        Select Case udtStyle.HemShape
            ' HemShape 8 uses the fishtail back hem; other shapes derive the hem from BSideHip.
            Case 8
                Call GetBackFishTailHem(CbHem, BSideHem)
            Case Else
                Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        End Select

        ' draw back seams
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' Stores BWaist as computed, not measured from the drawn waist.
        gdBWaistLength = BWaist

        ' Draw waistline and darts
        Select Case udtStyleText.LStyle
            ' Front Inset Panel and U Yoke with Pleat styles also accept casing waists (LWaist 2,
            ' 3, 5, 12); in other styles those values fall through to the dart-count branch.
            Case "Front Inset Panel", "U Yoke with Pleat"
                ' added Flat Panel U-Yoke with Pleat 10-20-01 CSt-5035-7
                Select Case udtStyle.LWaist
                    Case 2, 3, 5, 12
                        Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                    Case 8
                        Call DrawElasticBackSkirtDarts(BSideWaist)
                    Case Else
                        Select Case udtStyle.NumBWaistDarts
                            Case 1
                                Call DrawOneBackSkirtDart()
                            Case 2
                                Call DrawTwoBackSkirtDarts()
                            Case 3
                                Call DrawThreeBackSkirtDarts()
                            Case Else
                                ' no darts
                                Call AddLineBP(CbWaistPt, BSideWaist)
                        End Select
                End Select
            Case Else

                Select Case udtStyle.LWaist
                    Case 8
                        Call DrawElasticBackSkirtDarts(BSideWaist)
                    Case Else
                        Select Case udtStyle.NumBWaistDarts
                            Case 1
                                Call DrawOneBackSkirtDart()
                            Case 2
                                Call DrawTwoBackSkirtDarts()
                            Case 3
                                Call DrawThreeBackSkirtDarts()
                            Case Else
                                ' no darts
                                Call AddLineBP(CbWaistPt, BSideWaist)
                        End Select
                End Select
        End Select

        ' Same 0.25 middle-point arc as the front side seam.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        '===
        ' hip line
        If giGarmentType = 1 Then
            ' The back is drafted at negative X, so the hip line starts at -gdBodyWidth and the
            ' marking argument is 2 to its right; a body width of 10 gives -10 and -8.
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideHip.Y
            gsPieceName = "Hip Line"
            Call DrawSloperMarkings(dpP0, BSideHip, dpP0.X + 2)
        End If

        ' side hemline
        If udtStyle.SsBoxPleat Then
            ' A side box pleat replaces the straight back side line.
            Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            ' width of hemline at side
            Call AddLineBP(BSideHip, BSideHem)

        End If
        Call FilledRectangleMarking(BSideHip)
        '=== Train
        Select Case udtStyle.TrainStyle
            Case 1
                ' TrainStyle 1 gives a cut-on back train; otherwise the chosen hem shape is drawn.
                Call CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                Call SkirtBackHemShapes(CbHem, BSideHem)
        End Select
        '=== Slacks
        ' add one-way button closure
        If udtStyle.LClosure = 21 Then
            ' Closure 21 adds a one-way button closure on the back side.
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        ' seated figure
        If udtMeas.SeatedFigure Then
            ' For a seated figure, a back hip dart goes on layer 112.
            Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If
        '=== Seam Allowance
        If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)
        '=== Kick Pleat
        Select Case giGarmentType
            ' The kick pleat needs BKickPleat and HemlineTreatment 0; garment types 3 and 16 also
            ' need BClosure 1, and every other type needs LClosure 4.
            Case 3, 16
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And _
                udtStyle.BKickPleat = True Then DrawBackKickPleat(0)
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And _
                 udtStyle.BKickPleat = True Then DrawBackKickPleat(0)
        End Select
        '=== Piece Name
        dpP0.X = -(gdBodyWidth - 2)

        ' The label X is -(gdBodyWidth - 2); a body width of 10 puts it at -8.
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)
        ' seperate pieces
        Call GetSeparatePiecesBackOffset(dpP0)
        ' dpP0 is handed to GetSeparatePiecesBackOffset and then used as the shift for layer 112,
        ' so the label must be drawn before this point.
        Call SeparatePieces(112, dpP0)
    End Sub

    '##############################################
    '---Subv-St-GoFr---                     revised
    '##############################################
    Friend Sub StraightGoredSkirtFront()
        Try
            ' The front is split at the single waist dart into a center panel on layer 108 and a
            ' side panel on layer 109.
            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' Layer and colour are then set to 108 and the front colour, whatever GetLayer chose.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            ' Only the straight hemline calculation is used here; HemShape is not checked.
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            '=== Waist dart
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            ' Stores the computed FWaist.
            gdFWaistLength = FWaist
            '=== Center Hemline
            FCenterHem.X = DartPt1.X
            ' The center hem point lies straight below the dart tip; a tip X of 3.5 and a hem Y of
            ' -24 give (3.5, -24).
            FCenterHem.Y = CfHem.Y

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' Casing waists 3 and 12 move both dart legs onto the tip's X, closing the dart at the
            ' waist, and move the side waist out to the hip X before drawing the casing; LWaist
            ' values not listed in either case draw no center-panel waist line.
            Select Case udtStyle.LWaist
                Case 3, 12
                    FSideWaist.X = FSideHip.X
                    LDart1.X = DartPt1.X
                    RDart1.X = DartPt1.X
                    Call DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                Case 1, 2, 4, 6, 7, 13
                    ' The dart-bearing waists draw only from center front to the right dart leg,
                    ' which bounds the center panel.
                    Call AddLineBP(CfWaistPt, RDart1)

            End Select

            ' Draw Hemline
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            '=== Front waist dart line
            Call AddLineBP(RDart1, DartPt1)
            '=== Train
            Select Case udtStyleText.TrainStyle
                Case Is = "Cut On"
                    Call AddLineBP(DartPt1, FCenterHem)
            End Select
            '=== Dart Marker
            Call FilledRectangleMarking(DartPt1)
            '=== Dart Center
            dpP1.X = DartPt1.X
            dpP1.Y = FCenterHem.Y
            ' dpP1 shares CfHem's Y, so this is the center panel's hem span; with CfHem at X 0 and
            ' the tip at X 3.5, it is 3.5.
            gdHemLength = LINELENGTH(CfHem, dpP1)
            '===Draw Dart Center Marking
            If udtMeas.SeatedFigure Then
                ' For a seated figure, the dart center line runs at hip level from X = 0 to the
                ' right leg, with markings 0.5 above and below it.
                dpP0.X = 0
                dpP0.Y = FSideHip.Y
                dpP1.X = RDart1.X
                dpP1.Y = FSideHip.Y
                Call DrawDartCenter(dpP0, dpP1)
                dpP0.X = RDart1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y + 0.5
                Call DrawMarkings(dpP0, dpP1)
                dpP0.X = RDart1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y - 0.5
                Call DrawMarkings(dpP0, dpP1)
            End If
            '===Draw Dart Center Marking
            If udtMeas.SeatedFigure Then
                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y
                Call DrawDartCenter(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y + 0.5
                Call DrawMarkings(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y - 0.5
                Call DrawMarkings(dpP0, dpP1)
            End If
            '=== Front Kick Pleat
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)

            '##########################################################
            '===Side Front Pieces
            ' In FitGV4, the seperate side pieces are plotted on a
            ' layer that starts with 109
            ' Setting the layer
            gActiveCAD.SetLayer(-1, 109)
            ' The side-front panel uses its own colour on layer 109.
            gActiveCAD.SetColor(-1, colLSFront)
            '=== Side Waist to Dart
            If giGarmentType = 3 Then
                ' For garment type 3, the side waist to dart line is drawn unless ULength is 3;
                ' other garments draw it only for the dart-bearing waists, which here also include
                ' 9.
                If udtStyle.ULength <> 3 Then
                    Call AddLineBP(FSideWaist, LDart1)
                End If
            Else
                Select Case udtStyle.LWaist
                    Case 1, 2, 4, 6, 7, 9, 13
                        Call AddLineBP(FSideWaist, LDart1)
                End Select
            End If
            '=== Side Waist Dart Line
            Call AddLineBP(LDart1, DartPt1)
            '=== Side Waist Dart Leg Marking
            Call FilledRectangleMarking(DartPt1)
            '=== Side Hip (just for reference)
            Select Case udtStyle.WaistFit
                ' WaistFit 2 gives a straight side from waist to hip, drawn only as markings when
                ' the one-way button closure (21) takes that edge; otherwise casings get a
                ' straight side and everything else gets the 0.25 arc.
                Case 2
                    Select Case udtStyle.LClosure
                        Case 21
                            Call DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            Call AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    Select Case udtStyle.LWaist
                        Case 3, 12
                            Call AddLineBP(FSideWaist, FSideHip)
                        Case Else
                            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
                    End Select
            End Select
            '=== Side Hem Length
            If udtStyle.HemlineSweep = 3 Then
                ' HemlineSweep 3 moves the side hem 1 outward from the hip X, so a hip X of 9
                ' gives 10; only X changes, and Y stays as CalcFrontSkirtHemline set it.
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            '=== Side Hem Width
            If udtStyle.SsBoxPleat Then
                Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                ' width of hemline at side
                Call AddLineBP(FSideHip, FSideHem)
            End If
            '==Side Center Front to Waist Dart
            If udtStyleText.TrainStyle = "Cut On" Then
                ' A cut-on train also needs the panel seam from the dart tip to the hem on the
                ' side piece.
                Call AddLineBP(DartPt1, FCenterHem)
            End If
            '=== Side wais Length
            dpP1.X = FSideHip.X + 0.25
            dpP1.Y = FSideHip.Y
            ' Marks the side hip on the side panel.
            Call FilledRectangleMarking(FSideHip)
            ' draw one-way button closure
            If udtStyle.LClosure = 21 Then
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            ' Draw side dart center line
            If udtMeas.SeatedFigure Then
                ' The seated-figure dart center on the side panel runs from the side hip to the
                ' left leg, with arc markings 0.5 above and below and 0.25 inward.
                dpP1.X = LDart1.X
                dpP1.Y = FSideHip.Y
                Call DrawDartCenter(FSideHip, dpP1)
                dpP0.X = LDart1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = LDart1.X - 0.25
                dpP1.Y = dpP0.Y
                Call DrawArcMarkings(dpP0, dpP1, FSideHip)
                dpP0.X = LDart1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = LDart1.X - 0.25
                dpP1.Y = dpP0.Y
                Call DrawArcMarkings(dpP0, dpP1, FSideHip)
            End If
            '=== Train
            dpP0.X = FSideHip.X + 3
            ' The grainline stands 3 beyond the side hip, from waist Y - 1 to hem Y + 2.
            dpP0.Y = FSideWaist.Y - 1
            dpP1.X = FSideHip.X + 3
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)
            Select Case udtStyleText.TrainStyle
                Case Is = "Cut On"
                    ' A cut-on train uses the princess train; otherwise the hem shaping receives
                    ' both dart legs, the tip and the side points.
                    Call CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)
                Case Else
                    Call SkirtFrontPrincessHemShapes(CfHem, FCenterHem, RDart1, LDart1, DartPt1, FSideHip, FSideHem)
            End Select
            '=== Slacks
            ' draw crotch tuck
            If udtMeas.SeatedFigure = True Then
                ' The seated-figure crotch tuck starts at the dart tip, and the hip dart goes on
                ' the side layer 109.
                Call DrawSkirtCrotchTuck(DartPt1, FSideHip)
                Call DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)
            End If
            '==== seam allowance
            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
            ' Seam allowance is added to each panel's layer separately.
            If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)
            '=== Piece Name
            dpP0.X = CfWaistPt.X - 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

            ' The side-front label sits 1 beyond the side hip at the same height as the center
            ' label.
            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, 109)
            ' seperate pieces
            Call GetSeparatePiecesFrontOffset(dpP0)
            ' Only layer 109 is moved, so the center front panel stays in place.
            Call SeparatePieces(109, dpP0)

        Catch ex As Exception
            Call GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    '##############################################
    '---Subv-St-GoDr---                     Revised
    '##############################################
    Friend Sub StraightGoredSkirtBack()
        ' This is the back counterpart of the gored front, with the center back on layer 112 and
        ' the side back on 113; it has no exception handler.
        Call GetLayer(iLayerNum, colLayerColor, 2)
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        ' Only the straight back hemline is calculated.
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        '=== Waist dart
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
        ' Stores the computed BWaist.
        gdBWaistLength = BWaist
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        '=== Center Hemline
        BCenterHem.X = DartPt1.X
        ' The center back hem lies straight below the dart tip at hem level.
        BCenterHem.Y = CbHem.Y
        ' draw side back

        Select Case udtStyle.LWaist
            ' The center back panel's waist ends at LDart1, which is the first argument of
            ' CalcOneBackSkirtDartPoint, whereas the front call puts RDart1 first; casings
            ' collapse both legs onto the tip X as on the front.
            Case 3, 12
                BSideWaist.X = BSideHip.X
                LDart1.X = DartPt1.X
                RDart1.X = DartPt1.X
                Call DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)
            Case 1, 2, 4, 6, 7, 13
                Call AddLineBP(CbWaistPt, LDart1)
        End Select

        '=== Dart up
        ' draw back seams
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        ' The center back dart leg runs from LDart1 to the tip.
        Call AddLineBP(LDart1, DartPt1)
        '=== Train
        Select Case udtStyleText.TrainStyle
            Case Is = "Cut On"
                Call AddLineBP(DartPt1, BCenterHem)
        End Select
        ' create a filled rectangle for the center of the back dart
        Call FilledRectangleMarking(DartPt1)

        ' kick pleat
        If udtStyle.BKickPleat Then
            ' Here the back kick pleat needs BKickPleat and either BClosure 1 or LClosure 4,
            ' without the garment-type or hemline checks used in the darted back.
            If udtStyle.BClosure = 1 Or udtStyle.LClosure = 4 Then
                Call DrawBackKickPleat(0)
            End If
        End If

        '####################################################
        ' Setting the layer
        gActiveCAD.SetLayer(-1, 113)
        ' Everything from here to the seam allowance is drawn on the side-back layer 113.
        gActiveCAD.SetColor(-1, colLSBack)
        '=== add side back waist length to dart
        If giGarmentType = 3 Then
            ' This uses the same ULength and garment-type rule as the front, but without waist 9;
            ' the side waist connects to RDart1.
            If udtStyle.ULength <> 3 Then
                Call AddLineBP(BSideWaist, RDart1)
            End If
        Else
            Select Case udtStyle.LWaist
                Case 1, 2, 4, 6, 7, 13
                    Call AddLineBP(BSideWaist, RDart1)
            End Select
        End If

        '====Dart up side back
        Call AddLineBP(RDart1, DartPt1)

        '=== Dart Marker
        Call FilledRectangleMarking(DartPt1)

        ' The side seam chooses between straight line, markings and arc by the same rules as the
        ' gored front.
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.LClosure
                    Case 21
                        Call DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        Call AddLineBP(BSideWaist, BSideHip)
                End Select
            Case Else
                Select Case udtStyle.LWaist
                    Case 3, 12
                        Call AddLineBP(BSideWaist, BSideHip)
                    Case Else
                        ' added in HC version of Enterprise
                        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
                End Select
        End Select

        '=== Side Hem Length
        If udtStyle.HemlineSweep = 3 Then
            ' The back flares toward negative X; a hip X of -9 gives a hem X of -10.
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        '=== Side Hem
        If udtStyle.SsBoxPleat Then
            Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            ' width of hemline at side
            Call AddLineBP(BSideHip, BSideHem)
        End If

        '==Side Center Front to Waist Dart
        If udtStyleText.TrainStyle = "Cut On" Then
            Call AddLineBP(DartPt1, BCenterHem)
        End If

        '=== Side Center waist Length
        Call FilledRectangleMarking(BSideHip)
        '===Draw Side Center Marking
        dpP0.X = BSideHip.X - 3
        ' The grainline stands 3 to the left of the side hip, from waist Y - 1 to hem Y + 2.
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3
        dpP1.Y = BSideHem.Y + 2
        Call DrawGrainline(dpP0, dpP1)
        ' One-way button closure
        If udtStyle.LClosure = 21 Then
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        ' seated figure
        If udtMeas.SeatedFigure Then
            ' The hip dart is sent explicitly to layer 112 with the back colour while layer 113 is
            ' active.
            Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If
        ' Train
        Select Case udtStyleText.TrainStyle
            Case Is = "Cut On"
                ' A cut-on train uses the princess back train; otherwise the hem shaping receives
                ' LDart1, RDart1 and the tip.
                Call CutOnTrainPrincessBack(CbHem, BCenterHem, BSideHem)
            Case Else
                Call SkirtBackPrincessHemShapes(CbHem, BCenterHem, LDart1, RDart1, DartPt1, BSideHip, BSideHem)
        End Select
        '=== add Seam Allowance
        If udtSetting.SeamAll > 0 Then
            ' Seam allowance is added to both back layers, one call each.
            Call AddSeams(112, colLBack, True)
            Call AddSeams(113, colLSBack, True)
        End If
        ' Piece name / laybacks
        dpP0.X = -(gdBodyWidth - 0.5)
        ' The labels sit 4 below the center-back waist, at -(gdBodyWidth - 0.5) and -(gdBodyWidth
        ' - 5).
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)
        dpP0.X = -(gdBodyWidth - 5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, 113)
        ' seperate pieces
        Call GetSeparatePiecesBackOffset(dpP0)
        ' The side back is moved by the back offset; then the center back moves by that offset
        ' taken a further 3 in X (or three pleat widths, for example 4.5 when the pleat width is
        ' 1.5) with Y set to 0.
        Call SeparatePieces(113, dpP0)
        If udtStyle.SsBoxPleat Then
            dpP0.X = dpP0.X - (udtSetting.PleatWidth * 3)
        Else
            dpP0.X = dpP0.X - 3
        End If

        dpP0.Y = 0
        Call SeparatePieces(112, dpP0)
    End Sub
End Module
