' Draws the inset-pleats skirt: a front split into two pieces, a back with a kick pleat, and
' pleated inset panels. The front is split along a vertical line through DartPt1 into piece 108
' (layer 1) and piece 109 (layer 7). The back becomes piece 112 (layer 2) and piece 113 (layer 8),
' and then BackInsetPanel adds pleated panel 132 on layer 10. The routines share module-level
' state: dimension points, DartPt1, the scratch points dpP0/dpP1, BCwd, LegLength and gsPieceName,
' which is set just before each text call. Each routine runs the same steps in order: select a
' layer, load dimensions, compute the dart point, draw outlines, add seam allowances, write
' labels, then move pieces with SeparatePieces.
Partial Module modSkirtStyles

#Region "Skirt Inset Pleats"



    ''' <summary>
    ''' Builds both front pieces in one pass. Lines drawn before the second GetLayer call belong to
    ''' Skirt Front (108), and lines drawn after it belong to Skirt Side Front (109). Any exception
    ''' is caught and reported through GeneralError.
    ''' </summary>
    Friend Sub InsetPleatsSkirtFront()

        '---------------------------------------------------------------------------------
        'Purpose: To draw the inset pleats front skirt style.
        '---------------------------------------------------------------------------------

        Try

            'Set layer value and color
            Call GetLayer(iLayerNum, colLayerColor, 1)

            'Get dimensions for skirt
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            'Calculate Skirt Dart Points
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            'Calculate front skirt length.
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'Draw the front skirt seamlines
            'start at center front waist point
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            'Stitch upper part of front skirt dart
            FCenterHem.X = DartPt1.X
            ' The hem end of the dart line takes the dart's X, so the line runs straight down from
            ' DartPt1 at hem level CfHem.Y.
            FCenterHem.Y = CfHem.Y

            ' FMidHip is the side hip point raised 0.25. It is used only as the middle point of
            ' the side-seam arc further down.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' For LWaist 3 or 12, the side waist moves directly above the hip and both dart legs
            ' collapse onto the dart X, so no dart width is taken and the casing routine draws the
            ' waist. The listed LWaist values draw a straight waist to the right dart leg instead,
            ' and any other value draws no front waist line here.
            Select Case udtStyle.LWaist
                Case 3, 12
                    FSideWaist.X = FSideHip.X
                    LDart1.X = DartPt1.X
                    RDart1.X = DartPt1.X
                    Call DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                Case 1, 2, 4, 6, 7, 8, 13
                    Call AddLineBP(CfWaistPt, RDart1)
            End Select

            'Draw right front skirt dart line and stitch it
            Call AddLineBP(RDart1, DartPt1)
            ' This line is drawn on layer 1, so the dart-to-hem seam belongs to the front piece.
            ' It is drawn again later on layer 7 for the side front.
            Call AddLineBP(DartPt1, FCenterHem)
            Call FilledRectangleMarking(DartPt1)

            'Draw hemline
            dpP1.X = DartPt1.X
            ' Y = 0 is the hem level used by every hemline and side-length line in this module.
            ' dpP1 is shared scratch, so it is reassigned before each use.
            dpP1.Y = 0

            Call DrawHemline(CfHem, dpP1)

            ' For a seated figure, a centre line runs across hip level from the centre front X to
            ' the dart X. Two markings sit 0.5 above and 0.5 below it; for example, with
            ' FSideHip.Y = 20 they fall at 20.5 and 19.5.
            If udtMeas.SeatedFigure = True Then
                'Draw marking lines for the tuck at the front of skirt.
                'Set first dart control point
                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y
                'Set second dart control point
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y
                Call DrawDartCenter(dpP0, dpP1)

                'Set first marking point
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                'Set second marking point
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y + 0.5
                Call DrawMarkings(dpP0, dpP1)

                'Set first marking point
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                'set second marking point
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y - 0.5
                Call DrawMarkings(dpP0, dpP1)
            End If

            'Draw seamlines for back right side of skirt front
            Call GetLayer(iLayerNum, colLayerColor, 7)

            ' From here on, lines go to layer 7 for the side front piece. When giGarmentType is 3
            ' and ULength is 3, no side-front waist line is drawn. The LWaist list in the other
            ' branch includes 9, which the front-piece list above does not.
            If giGarmentType = 3 Then '3 = Closure Side for construction.
                If udtStyle.ULength = 3 Then
                Else
                    'Down to the Side Front slash dart receive dart
                    Call AddLineBP(FSideWaist, LDart1)
                End If
            Else
                Select Case udtStyle.LWaist
                    Case 1, 2, 4, 6, 7, 8, 9, 13
                        Call AddLineBP(FSideWaist, LDart1)
                End Select
            End If

            'Draw the side front slash dart
            Call AddLineBP(LDart1, DartPt1)
            ' The dart point is marked again so that the marking also appears on the side front
            ' layer.
            Call FilledRectangleMarking(DartPt1)


            ' When WaistFit is 2, the side seam is straight, or drawn only as markings when
            ' LClosure is 21. Otherwise LWaist 3 and 12 give a straight seam, and every other
            ' value gives an arc through FMidHip.
            Select Case udtStyle.WaistFit
                Case 2
                    If udtStyle.LClosure = 21 Then
                        Call DrawMarkings(FSideWaist, FSideHip)
                    Else
                        Call AddLineBP(FSideWaist, FSideHip)
                    End If
                Case Else
                    Select Case udtStyle.LWaist
                        Case 3, 12
                            Call AddLineBP(FSideWaist, FSideHip)
                        Case Else
                            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
                    End Select
            End Select



            'Stitch lower part of skirt center dart
            Call AddLineBP(DartPt1, FCenterHem)
            'Draw the side front length
            FSideHem.X = FSideHip.X
            ' This overrides the Y returned by CalcFrontSkirtHemline. The side length therefore
            ' always runs vertically from the hip down to Y = 0.
            FSideHem.Y = 0
            Call AddLineBP(FSideHip, FSideHem)

            ' Marks the hip point where the side-seam curve meets the straight side length.
            Call FilledRectangleMarking(FSideHip)

            'Draw the side front hemline
            Call DrawHemline(FSideHem, FCenterHem)

            ' The seated-figure tuck is marked on the side front as well, between the dart point
            ' and the side hip.
            If udtMeas.SeatedFigure = True Then
                'Draw marking lines for the tuck at the front of skirt.
                Call DrawSkirtCrotchTuck(DartPt1, FSideHip)
            End If

            ' Seam allowances are added only when SeamAll is positive. Piece 108 receives its
            ' seams before the straight side-front hemline is drawn, and then piece 109 receives
            ' its seams.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
                Call DrawStraightSideFrontHemline(DartPt1.X, FSideHip, 0)
                Call AddSeams(109, colLSFront, True)
            End If

            ' Worked example of the label position: 0.5 right of the dart line and 4 below the
            ' centre-front waist, so with CfWaistPt.Y = 28 the label sits at Y = 24.
            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4

            ' gsPieceName is assigned immediately before the text call for the piece number passed
            ' to that call.
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

            ' The side front label sits 2 right of the side hip, at the same height as the front
            ' label.
            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, 109)


            'Set the separate pieces point 
            Call GetSeparatePiecesFrontOffset(dpP0)
            ' Only piece 109 is moved to the separate-pieces offset; piece 108 stays where it was
            ' drawn.
            Call SeparatePieces(109, dpP0)

        Catch ex As Exception
            ' The current method's name is passed with the exception so the error report
            ' identifies this routine.
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(st, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Builds the back and side back pieces, then the back inset panel. The centre back stops at
    ''' the kick pleat height, and the panel fills the opening below it. No error handler wraps this
    ''' routine.
    ''' </summary>
    Friend Sub InsetPleatsSkirtBack()


        'Purpose: To draw the inset pleats back skirt style.
        '------------------------------------------------------------------------------------
        'Set layer value, width and color
        Call GetLayer(iLayerNum, colLayerColor, 2)

        'Set the measurements for the skirt
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'Calculate Skirt dart points
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        ' BMidHip is the middle point of the back side-seam arc, 0.25 above the side hip.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        'Set back center hem point
        BCenterHem.X = DartPt1.X
        BCenterHem.Y = CbHem.Y

        'Draw the center back 
        Select Case udtStyle.LWaist
            ' This follows the same LWaist rules as the front: 3 and 12 collapse the dart and draw
            ' a casing, the listed values draw a straight waist to the left dart leg, and other
            ' values draw no waist line.
            Case 3, 12
                BSideWaist.X = BSideHip.X
                LDart1.X = DartPt1.X
                RDart1.X = DartPt1.X
                Call DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)
            Case 1, 2, 4, 6, 7, 8, 13
                Call AddLineBP(CbWaistPt, LDart1)

        End Select
        'Draw the center back length
        dpP1.X = CbWaistPt.X
        ' The centre back runs only from the waist down to KickPleatHeight. LClosure 4 draws it as
        ' a plain line, and any other value draws it with DrawCB.
        dpP1.Y = udtSetting.KickPleatHeight

        If udtStyle.LClosure = 4 Then
            Call AddLineBP(CbWaistPt, dpP1)
        Else
            Call DrawCB(CbWaistPt, dpP1)
        End If

        'Draw the left back skirt dart lines
        Call AddLineBP(LDart1, DartPt1)

        ' The left dart leg continues from the kick pleat height up to the dart point rather than
        ' to the hem, so the back piece ends at the pleat opening.
        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight

        Call AddLineBP(dpP0, DartPt1)
        Call FilledRectangleMarking(DartPt1)
        'draw the Kick Pleat Height
        dpP0.X = DartPt1.X
        ' A horizontal line at the kick pleat height joins the dart X to the centre back X and
        ' closes the bottom of the back piece.
        dpP0.Y = udtSetting.KickPleatHeight

        dpP1.X = CbWaistPt.X
        dpP1.Y = udtSetting.KickPleatHeight

        Call AddLineBP(dpP0, dpP1)

        'Draw bottom seam allowance for back skirt
        If udtSetting.SeamAll > 0 Then
            ' These extensions are drawn at X = -gdBodyWidth. One goes SeamAll above the
            ' centre-back waist, and the other goes SeamAll below the kick pleat line.
            dpP1.X = -gdBodyWidth
            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
            Call DrawCB(CbWaistPt, dpP1)
            'Pleat Vertical seam allowance.
            dpP0.X = -gdBodyWidth
            dpP0.Y = udtSetting.KickPleatHeight

            dpP1.X = -gdBodyWidth
            dpP1.Y = udtSetting.KickPleatHeight - udtSetting.SeamAll

            Call DrawCB(dpP0, dpP1)
        End If

        'Draw right back waist line
        Call GetLayer(iLayerNum, colLayerColor, 8)

        ' Layer 8 holds the side back piece. It uses the same garment-type and ULength rule as the
        ' side front, but without LWaist 9 in the list.
        If giGarmentType = 3 Then '3 = Closure Side for construction.

            If udtStyle.ULength = 3 Then
            Else
                'Down to the Side Front slash dart receive dart
                Call AddLineBP(BSideWaist, RDart1)
            End If
        Else

            Select Case udtStyle.LWaist
                Case 1, 2, 4, 6, 7, 8, 13
                    Call AddLineBP(BSideWaist, RDart1)
            End Select
        End If

        'Draw right back skirt dart lines
        Call AddLineBP(RDart1, DartPt1)

        ' The right dart leg runs all the way to Y = 0, so the side back reaches the hem while the
        ' back piece stops at the kick pleat height.
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        Call AddLineBP(DartPt1, dpP1)
        Call FilledRectangleMarking(DartPt1)


        ' This uses the same side-seam selection as the front, applied to the back points.
        Select Case udtStyle.WaistFit
            Case 2
                If udtStyle.LClosure = 21 Then
                    Call DrawMarkings(BSideWaist, BSideHip)
                Else
                    Call AddLineBP(BSideWaist, BSideHip)
                End If
            Case Else
                Select Case udtStyle.LWaist
                    Case 3, 12
                        Call AddLineBP(BSideWaist, BSideHip)
                    Case Else
                        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
                End Select
        End Select

        'draw side seam length
        BSideHem.X = BSideHip.X
        ' The side length always runs vertically from the back hip to Y = 0.
        BSideHem.Y = 0
        Call AddLineBP(BSideHip, BSideHem)

        Call FilledRectangleMarking(BSideHip)


        ' The back hemline spans from the side hem to the dart X at hem level.
        dpP1.X = DartPt1.X
        dpP1.Y = 0

        'Draw back hem line
        Call DrawHemline(BSideHem, dpP1)

        ' Seam allowances for back piece 112 and side back piece 113 are added only when SeamAll
        ' is positive.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
            Call DrawStraightSideBackHemline(DartPt1.X, BSideHip, 0)
            Call AddSeams(113, colLSBack, True)
        End If

        ' The back label sits 0.5 inside X = -gdBodyWidth. For example, gdBodyWidth = 10 gives X =
        ' -9.5.
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' Worked example: with gdBodyWidth 10, BCwd 3 and BDart 1, X = -(10 - (3 + 0.5 + 1)) =
        ' -5.5. This uses BCwd before BackInsetPanel changes it.
        dpP0.X = -(gdBodyWidth - (BCwd + BDart / 2 + 1))
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, 113)

        ' Piece 113 moves by the back offset. Piece 112 then moves by that offset's X shifted 3
        ' further left, with Y set to 0.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(113, dpP0)

        dpP0.X = dpP0.X - 3
        dpP0.Y = 0

        Call SeparatePieces(112, dpP0)

        ' This call must come last because BackInsetPanel rewrites BCwd and DartPt1, so no code in
        ' this routine may rely on their earlier values afterwards.
        Call BackInsetPanel()

    End Sub

    ''' <summary>
    ''' Draws a pleated panel that fills the side-seam opening, working leftward from DartPt1.X. It
    ''' reads DartPt1, FSideHip, FInsetLength, BInsetLength, KickPleatHeight and PleatWidth, so
    ''' these must already be set. It draws on layer 7 under piece number 109.
    ''' </summary>
    Friend Sub SideseamInsetPanel()

        Dim dPanelWidth As Double
        Dim dTpw As Double
        Dim NumPleats As Integer
        Dim dpPanelCenter As Point2d
        Dim dLegLength As Double
        Dim dBLegLength As Double

        '=================================================
        ' draw front panel
        '=================================================
        Call GetLayer(iLayerNum, colLayerColor, 7)

        With udtSetting

            'get height of back panel
            dPanelHeight = .KickPleatHeight
            ' The panel height is KickPleatHeight clamped to the side hip height, so the panel
            ' never rises above the hip.
            If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y
        End With

        NumPleats = 5 '.5 was an awkward width in middle of skirt.
        dTpw = udtSetting.PleatWidth
        ' Worked example: with FInsetLength 2, BInsetLength 2 and PleatWidth 1, the width is 2 + 2
        ' + 5 = 9. The front leg is 2 + 2.5 = 4.5, and so is the back leg.
        dPanelWidth = FInsetLength + BInsetLength + ((NumPleats * dTpw))
        dLegLength = FInsetLength + ((NumPleats * dTpw) / 2)
        dBLegLength = BInsetLength + ((NumPleats * dTpw) / 2)

        '  set up panel center line
        dpPanelCenter.X = DartPt1.X - dLegLength
        dpPanelCenter.Y = dPanelHeight
        BDartPt1.X = DartPt1.X - dPanelWidth

        ' draw lines of each pleat leg
        '____________________________________________________
        'draw side seam slash line and stitch
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        ' The right edge, top edge and left edge are drawn here, and the hemline below completes
        ' the panel rectangle from Y = dPanelHeight down to Y = 0.
        Call AddLineBP(dpP0, dpP1)

        'draw across top of panel
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight

        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)

        'draw right side seam slash line
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        'draw the lower part of the center panel line
        dpP0.X = DartPt1.X
        dpP0.Y = 0
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1) ' draw lower center line

        ' The global front hemline length stores the panel's hem width plus gdFHemlineExt.
        gdFHemline = LINELENGTH(dpP0, dpP1) + gdFHemlineExt 'to adjust sidefront length when garment hem has extension

        dpP1.X = dpPanelCenter.X
        dpP1.Y = 0
        ' The centre pleat line has a leg dTpw/2 on each side; with PleatWidth 1 the legs sit at
        ' centre ±0.5.
        Call DrawPleatCenter(dpPanelCenter, dpP1)

        dpP0.X = dpPanelCenter.X + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw quarter pleat lines
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = dpPanelCenter.X
        dpP1.Y = dPanelHeight
        ' LegLength is module-level shared state that is overwritten here. It equals dLegLength
        ' because both points share a Y. Pleats are placed at one third and two thirds of it: with
        ' a leg of 4.5, centres fall at +1.5 and +3.0, each with legs ±0.5.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw back leg pleats
        ' stitch back leg lines
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = dpPanelCenter.X
        dpP1.Y = dPanelHeight
        ' The back-side LegLength is measured the same way, and the pleats mirror to the left of
        ' the centre. Together with the centre pleat and the two front-side pleats, this gives
        ' five pleat centre lines.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' When SeamAll is positive, the allowance is drawn SeamAll outside both vertical edges and
        ' HemWidth below Y = 0, with a bottom line joining the two.
        If udtSetting.SeamAll > 0 Then
            ' seamall top left
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = DartPt1.X + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            ' seamall top right
            dpP0.X = BDartPt1.X - udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            '  seamall across bottom
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            Call AddSeams(109, colLSFront, False)
        End If

        ' set name in panel local
        dpP0.X = DartPt1.X - 3
        dpP0.Y = dPanelHeight - 2
        gsPieceName = "Pleated Panel"
        Call DrawText(dpP0, 109)

        ' move to separate pieces location
        dpP0.X = -5
        dpP0.Y = -2
        Call SeparatePieces(109, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the back pleated panel as piece 132 on layer 10. It uses the same five-pleat layout as
    ''' the side panel, sized from the back centre width and placed at the kick pleat height. It
    ''' must run after the back pieces are drawn because it overwrites shared values they use.
    ''' </summary>
    Friend Sub BackInsetPanel()

        Dim dPanelWidth As Double
        Dim dTpw As Double
        Dim NumPleats As Integer
        Dim dpPanelCenter As Point2d
        Dim dKickPleatHeight As Double

        '=================================================
        ' draw back panel
        '=================================================
        Call GetLayer(iLayerNum, colLayerColor, 10)

        NumPleats = 5 '.5 was an awkward width in middle of skirt.
        dTpw = udtSetting.PleatWidth
        dKickPleatHeight = udtSetting.KickPleatHeight

        ' set panel width
        BCwd = BCwd + BDart / 2
        dPanelWidth = (BCwd * 2) + ((NumPleats * dTpw))

        ' set up panel center line
        DartPt1.X = -(gdBodyWidth - BCwd)
        DartPt1.Y = dKickPleatHeight

        dpPanelCenter.X = DartPt1.X - (dPanelWidth / 2)
        dpPanelCenter.Y = dKickPleatHeight

        BDartPt1.X = DartPt1.X - dPanelWidth
        BDartPt1.Y = dKickPleatHeight

        'stitch Left Back Panel

        dpP1.X = DartPt1.X
        dpP1.Y = 0
        ' The right edge, top edge, left edge and hemline form the panel rectangle between the
        ' kick pleat height and Y = 0.
        Call AddLineBP(DartPt1, dpP1)

        Call AddLineBP(DartPt1, BDartPt1)

        'stitch Right Back Panel
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(BDartPt1, dpP1)

        ' draw lower center line
        dpP0.X = DartPt1.X
        dpP0.Y = 0
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1)

        ' draw Center Front pleat line
        dpP1.X = dpPanelCenter.X
        dpP1.Y = 0
        ' The centre pleat line runs from the kick pleat height to the hem, with a leg on each
        ' side at centre ±dTpw/2.
        Call DrawPleatCenter(dpPanelCenter, dpP1)

        dpP0.X = dpPanelCenter.X + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw Left Back Panel pleat
        dpP0.X = DartPt1.X
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X
        dpP1.Y = DartPt1.Y
        ' LegLength here is half the panel width (6 in the example). This places pleat centres at
        ' centre +2 and +4, and the next block mirrors them at -2 and -4.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw Right Back Panel pleat
        dpP0.X = BDartPt1.X
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X
        dpP1.Y = DartPt1.Y
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' The seam allowance is laid out as in the side panel: SeamAll outside each vertical edge
        ' and HemWidth below the hem.
        If udtSetting.SeamAll > 0 Then
            ' seamall top left
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = DartPt1.X + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            ' seamall top right
            dpP0.X = BDartPt1.X - udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            '  seamall across bottom
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            Call AddSeams(132, colYBack, False)
        End If

        ' set name in panel local
        dpP0.X = BDartPt1.X + 2
        ' The label sits 2 right of the panel's left edge and 2 below the kick pleat height.
        dpP0.Y = BDartPt1.Y - 2
        gsPieceName = "Pleated Panel"
        Call DrawText(dpP0, 132)

        ' move to separate pieces location
        Call GetSeparatePiecesBackOffset(dpP0)
        ' The back offset is shifted 8 further left, and its Y is fixed at -3, before the panel is
        ' moved.
        dpP0.X = dpP0.X - 8
        dpP0.Y = -3
        Call SeparatePieces(132, dpP0)

    End Sub

#End Region

End Module
