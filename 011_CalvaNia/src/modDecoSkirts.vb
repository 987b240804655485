' Draws decorative skirt pattern pieces into the CAD drawing: a front with an inset panel, flapper
' front and back, and stepped-yoke front and back. Each routine first selects a layer with
' GetLayer and fills the module-level points from GetSkirtDimensions. It then draws the waist
' according to udtStyle.LWaist, then the side seams, hem and any extra panel, and adds seam
' allowances only when udtSetting.SeamAll > 0. Finally it sets gsPieceName, places the labels and
' calls SeparatePieces. The Point2d and Double fields are shared by all routines, so each routine
' must refill them itself before reading them.
Imports CADLT
Imports CADEngineLib
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports Microsoft.VisualBasic.ApplicationServices

Partial Module modDecoSkirts
    ''' <summary>
    ''' Filled by GetLayer together with iLayerNum, and handed on to the seam routines so their
    ''' lines go on the current layer.
    ''' </summary>
    Private colLayerColor As Color
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    Private BSideHip As Point2d
    Private FSideHip As Point2d
    Private FSideHem As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    ''' <summary>
    ''' FHip and BHip are filled by GetHip and drive the panel widths and the step sizes below.
    ''' </summary>
    Private FHip As Double = 0
    Private BHip As Double = 0
    Private FCenterHem As Point2d
    Private FPanelHem As Point2d
    Private BCenterHem As Point2d
    Private BPanelHem As Point2d
    Private SideBackHem As Point2d
    Private FSidePivot As Point2d
    Private BSidePivot As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private BSideHem As Point2d
    Private FUDartPoint As Point2d
    Private FLDartPoint As Point2d
    Private BUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private WaistRightDart As Point2d
    Private WaistLeftDart As Point2d
    Private LDart1 As Point2d
    Private RDart1 As Point2d
    Private DartPt1 As Point2d
    Private LDart2 As Point2d
    Private RDart2 As Point2d
    Private DartPt2 As Point2d
    Private LDart3 As Point2d
    Private RDart3 As Point2d
    Private DartPt3 As Point2d
    Private dPointWidth As Double = 0
    Private dPointHeight As Double = 0
    Private FWaist As Double = 0
    Private BWaist As Double = 0
    Private LegLength As Double = 0
    ''' <summary>
    ''' The only field declared Friend; every other field here is Private to this module.
    ''' </summary>
    Friend DartAngle As Double = 0
    Private dAngle As Double = 0
    Private LeftBot As Point2d
    Private dYokeDepth As Double = 0
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d
    Private P8 As Point2d
    Private P0Center As Point2d
    Private P1Center As Point2d
    Private P2Center As Point2d
    Private P3Center As Point2d
    Private P4Center As Point2d
    Private P5Center As Point2d
    Private P0L As Point2d
    Private P1L As Point2d
    Private P2L As Point2d
    Private P3L As Point2d
    Private P4L As Point2d
    Private P5L As Point2d
    Private P0R As Point2d
    Private P1R As Point2d
    Private P2R As Point2d
    Private P3R As Point2d
    Private P4R As Point2d
    Private P5R As Point2d
    Private FCwd As Double = 0
    Private BCwd As Double = 0
    Private FDart As Double = 0
    Private BDart As Double = 0
    Private CenterPt0 As Point2d
    Private CenterPt1 As Point2d
    Private CenterHemPt0 As Point2d
    Private SidePt0 As Point2d
    Private SidePt1 As Point2d
    Private SidePt2 As Point2d
    Private SideHemPt0 As Point2d
    Private SideHemPt1 As Point2d
    Private SideHemPt2 As Point2d
    Private CfYokePt As Point2d
    Private SsYokePt As Point2d
    Private CfYokeHemPt As Point2d
    Private CbYokePt As Point2d
    Private CbYokeHemPt As Point2d
    Private FrontFinLength As Double = 0
    Private BackFinLength As Double = 0
    Private HemAllowance As Double = 0
    ''' <summary>
    ''' Starts at -1 and is overwritten by each GetLayer call.
    ''' </summary>
    Private iLayerNum As Integer = -1

    ''' <summary>
    ''' Draws the skirt front cut at a yoke line, plus a wider inset panel on its own layer, then
    ''' labels both pieces and lays the panel apart.
    ''' </summary>
    Friend Sub DecoFrontInsetPanelSkirtFront()
        Dim dFullHip As Double = 0
        Try

            ' Layer 1 holds the main skirt front; the inset panel moves to layer 3 further down.
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            GetHip(FHip, BHip)
            '/// Draw the waist of the skirt ///'
            Select Case udtStyle.LWaist
                ' LWaist values 2, 3, 5 and 12 get a casing, 8 gets elastic darts, and any other
                ' value gets zero to three waist darts, chosen by NumFWaistDarts.
                Case 2, 3, 5, 12
                    '///
                    '/// CASING
                    '///
                    DrawSkirtFrontCasing((CfWaistPt), (FSideWaist), (FSideHip))
                Case 8
                    '///
                    '/// ELASTIC darts
                    '///
                    DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    '///
                    '/// WAISTBAND / MODESTY PANEL / FACING / SLIP
                    If udtStyle.NumFWaistDarts = 1 Then

                        DrawOneFrontSkirtDart()

                    ElseIf udtStyle.NumFWaistDarts = 2 Then

                        DrawTwoFrontSkirtDarts()

                    ElseIf udtStyle.NumFWaistDarts = 3 Then

                        DrawThreeFrontSkirtDarts()

                    Else

                        Call AddLineBP((CfWaistPt), (FSideWaist))

                    End If
            End Select
            ' The inset panel is half again as wide as the half hip, e.g. FHip 20 gives dFullHip =
            ' 20 / 2 * 1.5 = 15.
            dFullHip = FHip / 2 * 1.5
            CfYokePt.X = CfWaistPt.X
            ' The yoke line sits LYokeDepth away from the centre front waist in Y; DrawCF draws
            ' centre front only down to that line.
            CfYokePt.Y = CfWaistPt.Y - udtSetting.LYokeDepth
            DrawCF(CfWaistPt, (CfYokePt))

            ' The side of the yoke line lies half the hip to the left of centre front, e.g. FHip
            ' 20 puts SsYokePt 10 units left of CfYokePt.
            SsYokePt.X = CfYokePt.X - FHip / 2
            SsYokePt.Y = CfYokePt.Y

            FCenterHem.X = SsYokePt.X
            ' FCenterHem drops straight from SsYokePt to the hem level, giving the vertical seam
            ' that the inset panel joins.
            FCenterHem.Y = CfHem.Y

            Call AddLineBP((CfYokePt), (SsYokePt))
            Call AddLineBP((SsYokePt), (FCenterHem))

            '/// Sideseams ///'
            FMidHip.X = FSideHip.X
            ' Lifting the middle point 0.25 above the hip point makes the three-point arc from
            ' side waist to hip a gentle curve instead of a straight line.
            FMidHip.Y = FSideHip.Y + 0.25
            Call AddArcBP((FSideWaist), (FMidHip), (FSideHip))

            FilledRectangleMarking(FSideHip)

            Call AddLineBP((FSideHip), (FSideHem))

            '/// Front Hemline ///'

            Call AddLineBP((FCenterHem), (FSideHem))

            ' The hem and centre seam allowances are drawn only when a seam allowance is set; a
            ' SeamAll of zero skips all of them.
            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(False, FCenterHem, FSideHem)
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1.0#)
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 1.0#)

            ' Everything from here on is drawn on layer 3, so the inset panel becomes a separate
            ' piece.
            GetLayer(iLayerNum, colLayerColor, 3)

            '/// Inset panel starts at P0R and ends at CfHem
            '///
            P0R.X = CfYokePt.X + dFullHip
            ' The panel's right edge is dFullHip right of centre front, e.g. FHip 20 gives 10 + 15
            ' = 25 units between SsYokePt and P0R.
            P0R.Y = CfYokePt.Y

            ' This overwrites CfHem.X, so from here on CfHem is the panel's lower right corner
            ' rather than the centre front hem.
            CfHem.X = P0R.X

            Call DrawMarkings(P0R, CfHem)

            Call AddLineBP((SsYokePt), (P0R))
            ' The yoke-line and side edges are drawn again on layer 3 so the panel has its own
            ' outline and does not share lines with layer 1.
            Call AddLineBP((SsYokePt), (FCenterHem))

            DrawHemline((FCenterHem), CfHem)

            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(P0R, udtSetting.SeamAll, True, 1.0#)
            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(False, CfHem, FCenterHem)
            ' Seam ids 108 and 111 are the ids that the labels and SeparatePieces below also use
            ' for the front and the panel.
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(111, colLCFront, True)

            dpP0.X = -6.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            ' gsPieceName is set before each label call because the same global is reused for each
            ' piece's text.
            gsPieceName = "Skirt Front"

            Call DrawStyleText(dpP0, 108)

            dpP0.X = -3.0#
            dpP0.Y = CfYokePt.Y - 2.0#
            gsPieceName = "Skirt Front Inset Panel"
            DrawText(dpP0, 111)

            dpP0.X = 5.0#
            dpP0.Y = -5.0#

            ' Only the panel (111) is passed to SeparatePieces, with the point (5, -5); the front
            ' stays where it was drawn.
            SeparatePieces(111, dpP0)

        Catch ex As Exception

            ' Any exception is reported through GeneralError with this method's name, and the
            ' routine then ends.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws a flapper skirt front whose side seam steps outward at the hip and slants back to the
    ''' hem.
    ''' </summary>
    Friend Sub DecoFlapperSkirtFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' SkirtFrontSeams draws the centre front line from waist to hem on the current layer.
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            '/// Draw the waist of the skirt ///'
            Select Case udtStyle.LWaist
                Case 2, 3, 5, 12
                    '///
                    '/// CASING
                    '///
                    DrawSkirtFrontCasing((CfWaistPt), (FSideWaist), (FSideHip))
                Case 8
                    '///
                    '/// ELASTIC darts
                    '///
                    DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    '///
                    '/// WAISTBAND / MODESTY PANEL / FACING / SLIP
                    If udtStyle.NumFWaistDarts = 1 Then

                        DrawOneFrontSkirtDart()

                    ElseIf udtStyle.NumFWaistDarts = 2 Then

                        DrawTwoFrontSkirtDarts()

                    ElseIf udtStyle.NumFWaistDarts = 3 Then

                        DrawThreeFrontSkirtDarts()

                    Else

                        Call AddLineBP((CfWaistPt), (FSideWaist))

                    End If
            End Select

            '/// Sideseams ///'
            P0.X = FSideHip.X - 6.0#
            ' The flap corner is 6 units left of the side hip at hip level, e.g. FSideHip.X = -10
            ' gives P0.X = -16.
            P0.Y = FSideHip.Y

            FSideHem.X = P0.X
            ' The side hem shares P0's X but is raised or lowered by FrontHemDepth from the centre
            ' front hem level.
            FSideHem.Y = CfHem.Y - udtSetting.FrontHemDepth

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            Call AddArcBP((FSideWaist), (FMidHip), (FSideHip))

            FilledRectangleMarking(FSideHip)

            '/// Front Waistline ///
            dpP0.X = CfWaistPt.X - 1.0#
            ' The waistline arc passes through a point 1 unit left of centre front at waist
            ' height, so it leaves centre front flat before curving to the side.
            dpP0.Y = CfWaistPt.Y

            Call AddArcBP(CfWaistPt, dpP0, FSideWaist)

            Call AddArcBP((FSideWaist), (FMidHip), (FSideHip))

            ' The outline runs from the hip out to P0, down to FSideHem, slants back to the hip
            ' line's X at hem level, and then meets CfHem, e.g. (-16, hem - depth) to (-10, hem).
            Call AddLineBP((P0), (FSideHip))
            Call AddLineBP((P0), FSideHem)
            dpP0.X = FSideHip.X
            dpP0.Y = CfHem.Y
            Call AddLineBP(FSideHem, dpP0)
            Call AddLineBP(CfHem, dpP0)

            ' 108 is the same seam id that the front routines use for the main skirt front.
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            dpP0.X = -6.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"

            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the flapper skirt back as the mirror of the front, on layer 2. It has no Try block, so
    ''' exceptions reach the caller.
    ''' </summary>
    Friend Sub DecoFlapperSkirtBack()

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        ' CalcBackSkirtHemline fills CbHem and BSideHem before the seams read them; BSideHem is
        ' then reset below.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        '/// Draw the waist of the skirt ///'
        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12
                '///
                '/// CASING
                '///
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 8
                '///
                '/// ELASTIC darts
                '///
                DrawElasticBackSkirtDarts(BSideWaist)
            Case Else
                '///
                '/// WAISTBAND / MODESTY PANEL / FACING / SLIP
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        DrawOneBackSkirtDart()
                    Case 2
                        DrawTwoBackSkirtDarts()
                    Case 3
                        Call DrawThreeBackSkirtDarts()
                    Case Else

                        Call AddLineBP((CbWaistPt), (BSideWaist))

                End Select
        End Select

        '/// Sideseams ///'
        P0.X = BSideHip.X + 6.0#
        ' The back is drawn mirrored, so the flap corner is 6 units to the right (+X) of the side
        ' hip.
        P0.Y = BSideHip.Y

        BSideHem.X = P0.X
        BSideHem.Y = CbHem.Y - udtSetting.FrontHemDepth

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        Call AddArcBP((BSideWaist), (BMidHip), (BSideHip))

        FilledRectangleMarking(BSideHip)

        Call AddLineBP((P0), (BSideHip))
        Call AddLineBP((P0), BSideHem)
        dpP0.X = BSideHip.X
        dpP0.Y = CbHem.Y
        Call AddLineBP(BSideHem, dpP0)
        Call AddLineBP(CbHem, dpP0)


        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        ' The label is placed 2 units in from -gdBodyWidth, at the back's centre side.
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' The point handed to SeparatePieces for piece 112 is 10 units left of the front side hip,
        ' taken from GetSkirtDimensions.
        dpP0.X = FSideHip.X - 10.0#
        dpP0.Y = 0.0#
        SeparatePieces(112, dpP0)

    End Sub
    ''' <summary>
    ''' Draws a front yoke (layer 9) and the skirt front below it (layer 1). The two pieces share a
    ''' three-step staircase seam built from a quarter of the front hip.
    ''' </summary>
    Friend Sub DecoSteppedSkirtYokeFront()
        Dim dNew As Double = 0
        Try

            GetLayer(iLayerNum, colLayerColor, 9)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' GetSkirtYokeFrontHemline fills CfYokePt and SsYokePt, the ends of the yoke's lower
            ' edge, which the staircase and side seam need.
            GetSkirtYokeFrontHemline(CfWaistPt, (FSideHip), CfYokePt, SsYokePt)

            ' Only the front finished length is requested; the zero arguments leave the other
            ' lengths unused here.
            GetSkirtFinLength(FrontFinLength, 0, 0, 0)
            GetHip(FHip, BHip)

            ' Each step's rise and run is a quarter of FHip, e.g. FHip 16 gives dNew = 4.
            dNew = FHip / 4

            ' The hem points are set directly to Y = FrontFinLength rather than by
            ' CalcFrontSkirtHemline.
            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength

            FSideHem.X = FSideHip.X
            FSideHem.Y = FrontFinLength

            '/// Draw the waist of the skirt ///'
            Select Case udtStyle.LWaist
                Case 2, 3, 5, 12
                    '///
                    '/// CASING
                    '///
                    DrawSkirtFrontCasing((CfWaistPt), (FSideWaist), (FSideHip))
                Case 8
                    '///
                    '/// ELASTIC darts
                    '///
                    DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                ' Only these listed LWaist values get darts; an LWaist not listed in any case
                ' draws no waistline here.
                Case 1, 4, 6, 10, 11
                    If udtStyle.NumFWaistDarts = 1 Then

                        DrawOneFrontSkirtDart()

                    ElseIf udtStyle.NumFWaistDarts = 2 Then

                        DrawTwoFrontSkirtDarts()

                    ElseIf udtStyle.NumFWaistDarts = 3 Then

                        DrawThreeFrontSkirtDarts()

                    Else

                        Call AddLineBP((CfWaistPt), (FSideWaist))

                    End If
                ' No darts: the waist is eased in along a nearly straight arc, as the back does for 4.
                Case 7
                    dpP0.X = -FCwd
                    dpP0.Y = CfWaistPt.Y - 0.01
                    Call AddArcBP(CfWaistPt, dpP0, FSideWaist)
                    ' The eased arc's length is stored in gdFWaistLength.
                    gdFWaistLength = LENGTHOFARC((CfWaistPt), (dpP0), (FSideWaist))
                Case Else
            End Select

            ' DartPt1 is passed in as it stands after the waist drawing above.
            DrawYokeSideseamFront(CfWaistPt, (CfYokePt), FSideWaist, FSideHip, SsYokePt, DartPt1)

            '/// Now draw center seams in yoke
            '/// Start at CfYokePt and end at SsYokePt
            '///

            P0R.X = CfYokePt.X
            ' With dNew = 4, the staircase runs from P0R (x, y - 12) to P0L (x - 4, y - 12), P1R
            ' (x - 4, y - 8), P1L (x - 8, y - 8), P2R (x - 8, y - 4), P2L (x - 12, y - 4) and P3R
            ' (x - 12, y), ending back on the yoke line's Y.
            P0R.Y = CfYokePt.Y - dNew * 3
            P0L.X = CfYokePt.X - dNew
            P0L.Y = P0R.Y
            P1R.X = P0L.X
            P1R.Y = P0R.Y + dNew
            P1L.X = P1R.X - dNew
            P1L.Y = P1R.Y
            P2R.X = P1L.X
            P2R.Y = P1L.Y + dNew
            P2L.X = P1L.X - dNew
            P2L.Y = P2R.Y
            P3R.X = P2L.X
            P3R.Y = P2L.Y + dNew

            ' The yoke's centre seam stops at P0R, the top of the staircase, rather than at
            ' CfYokePt.
            SkirtYokeFrontSeams(CfWaistPt, P0R, iLayerNum, colLayerColor)

            Call AddLineBP((P0R), (P0L))
            Call AddLineBP((P0L), (P1R))
            Call AddLineBP((P1R), (P1L))
            Call AddLineBP((P1L), (P2R))
            Call AddLineBP((P2R), (P2L))
            Call AddLineBP((P2L), (P3R))
            ' The last segment joins the staircase to the side of the yoke line.
            Call AddLineBP((P3R), (SsYokePt))

            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(P0R, udtSetting.SeamAll, False, 1.0#)

            ' The same staircase is drawn again on layer 1, so the skirt front's upper edge
            ' matches the yoke's lower edge.
            GetLayer(iLayerNum, colLayerColor, 1)

            '/// Skirt Panel Front starts at P0R and ends at CfHem
            '///
            SkirtFrontSeams(P0R, CfHem, iLayerNum, colLayerColor)
            Call AddLineBP((P0R), (P0L))
            Call AddLineBP((P0L), (P1R))
            Call AddLineBP((P1R), (P1L))
            Call AddLineBP((P1L), (P2R))
            Call AddLineBP((P2R), (P2L))
            Call AddLineBP((P2L), (P3R))
            Call AddLineBP((P3R), (SsYokePt))

            Call AddLineBP((FSideHip), FSideHem)

            ' The side hip is marked with an outline rectangle here, not the filled one used on
            ' the other fronts.
            Call RectangleMarking(FSideHip)

            SkirtFrontHemShapes((CfHem), FSideHem)

            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(P0R, udtSetting.SeamAll, True, 1.0#)

            ' Seam id 131 is the yoke front and 108 the skirt front, matching the label calls
            ' below.
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            dpP0.X = -4.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Yoke Front"
            Call DrawStyleText(dpP0, 131)

            dpP0.X = -4.0#
            dpP0.Y = P0R.Y - 2.0#
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, 108)

            dpP0.X = 0.0#
            dpP0.Y = -6.0#

            ' Only the skirt front (108) is passed to SeparatePieces, with (0, -6); the yoke stays
            ' where it was drawn.
            SeparatePieces(108, dpP0)

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the back yoke (layer 10) and skirt back (layer 2), mirroring the stepped front. It has
    ''' no Try block, so exceptions reach the caller.
    ''' </summary>
    Friend Sub DecoSteppedSkirtYokeBack()
        Dim dNew As Double = 0

        GetLayer(iLayerNum, colLayerColor, 10)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        GetSkirtYokeBackHemline(CbWaistPt, (BSideHip), CbYokePt, SsYokePt)

        GetSkirtFinLength(0, BackFinLength, 0, 0)
        GetHip(FHip, BHip)

        ' The step size is a quarter of BHip, so front and back steps can differ in size.
        dNew = BHip / 4

        ' Centre back lies at X = -gdBodyWidth, and the hem is set directly to Y = BackFinLength.
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        BSideHem.X = BSideHip.X
        BSideHem.Y = BackFinLength

        '/// Draw the waist of the skirt ///'
        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12
                '///
                '/// CASING
                '///
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 8
                '///
                '/// ELASTIC darts
                '///
                DrawElasticBackSkirtDarts(BSideWaist)
            ' The back lists 7 among the dart cases and gives 4 the eased arc, the reverse of the
            ' front's handling of those two values.
            Case 1, 6, 7, 10, 11
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        DrawOneBackSkirtDart()
                    Case 2
                        DrawTwoBackSkirtDarts()
                    Case 3
                        Call DrawThreeBackSkirtDarts()
                    Case Else

                        Call AddLineBP((CbWaistPt), (BSideWaist))

                End Select
            Case 4
                dpP0.X = CbWaistPt.X + BCwd
                dpP0.Y = CbWaistPt.Y - 0.01
                Call AddArcBP(CbWaistPt, dpP0, BSideWaist)
                ' The arc length is stored in gdBWaistLength.
                gdBWaistLength = LENGTHOFARC((CbWaistPt), (dpP0), (BSideWaist))
        End Select

        DrawYokeSideseamBack(CbWaistPt, (CbYokePt), BSideWaist, BSideHip, SsYokePt, DartPt1)

        '/// Now draw center seams in yoke
        '/// Start at CbYokePt and end at SsYokePt
        '///

        P0R.X = CbYokePt.X
        ' Mirrors the front staircase toward +X, e.g. dNew 4 gives P0L at x + 4 and P3R at x + 12,
        ' back on the yoke line's Y.
        P0R.Y = CbYokePt.Y - dNew * 3
        P0L.X = CbYokePt.X + dNew
        P0L.Y = P0R.Y
        P1R.X = P0L.X
        P1R.Y = P0R.Y + dNew
        P1L.X = P1R.X + dNew
        P1L.Y = P1R.Y
        P2R.X = P1L.X
        P2R.Y = P1L.Y + dNew
        P2L.X = P1L.X + dNew
        P2L.Y = P2R.Y
        P3R.X = P2L.X
        P3R.Y = P2L.Y + dNew

        SkirtYokeBackSeams(CbWaistPt, P0R, iLayerNum, colLayerColor)
        Call AddLineBP((P0R), (P0L))
        Call AddLineBP((P0L), (P1R))
        Call AddLineBP((P1R), (P1L))
        Call AddLineBP((P1L), (P2R))
        Call AddLineBP((P2R), (P2L))
        Call AddLineBP((P2L), (P3R))
        Call AddLineBP((P3R), (SsYokePt))

        ' Layer 2 holds the skirt back; the staircase is redrawn here so it also bounds this
        ' piece.
        GetLayer(iLayerNum, colLayerColor, 2)

        '/// Skirt Panel Back starts at P0R and ends at CbHem
        '///
        SkirtBackSeams(P0R, CbHem, iLayerNum, colLayerColor)
        Call AddLineBP((P0R), (P0L))
        Call AddLineBP((P0L), (P1R))
        Call AddLineBP((P1R), (P1L))
        Call AddLineBP((P1L), (P2R))
        Call AddLineBP((P2R), (P2L))
        Call AddLineBP((P2L), (P3R))
        Call AddLineBP((P3R), (SsYokePt))

        Call AddLineBP((BSideHip), BSideHem)
        Call RectangleMarking(BSideHip)


        SkirtBackHemShapes((CbHem), BSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        ' Seam ids 132 (yoke back) and 112 (skirt back) match the label and SeparatePieces calls
        ' below.
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = P0R.Y - 2.0#

        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' Both pieces are passed the X value -FHip; the yoke gets Y 0 and the skirt back gets Y
        ' -6.
        dpP0.X = -FHip
        dpP0.Y = 0.0#


        SeparatePieces(132, dpP0)
        dpP0.Y = -6
        SeparatePieces(112, dpP0)

    End Sub

End Module
