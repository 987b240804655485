''' <summary>
''' Draws flat waistband, belt and casing pattern pieces for historic garment styles into the active
''' CAD document. Each routine sets a layer (135 or 137) and a colour, then reuses the shared module
''' points dpP0 and dpP1 to place the endpoints of each line, marking, notch or label before passing
''' them to the drawing helpers. Each routine sets both fields of a point before passing it to a
''' helper, so the steps inside a routine must stay in order. Most routines finish by optionally
''' adding seam allowance, labelling the piece and calling SeparatePieces with an offset chosen from
''' the style text. DrawHistoricSkirtFrontCasing writes gdFWaistLength, which HistoricPantWaistband
''' reads to size its band, and both routines write FExtension.
''' </summary>
Module modHistoricWaistlines

    ''' <summary>
    ''' Shared scratch endpoints. Every routine overwrites them before each helper call, so a value
    ''' left over from one step is never meant to carry into the next.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Length the band runs past x = 0 at the front end. HistoricPantWaistband sets it for each
    ''' style, and DrawHistoricSkirtFrontCasing resets it to zero.
    ''' </summary>
    Dim FExtension As Double
    ''' <summary>
    ''' Extra length past the back end of the band, which lies in the negative X direction.
    ''' HistoricPantWaistband sets it for each style.
    ''' </summary>
    Dim BExtension As Double
    Dim P0, P1, P2, P3 As modStructures.Point2d

    '------------------------------------------------------------------------------------------
    '*****************************  W A I S T L I N E S *****************************************
    '------------------------------------------------------------------------------------------

    Friend Sub EmpireBelt()

        ' Draws a plain rectangle from x = 0 leftward to x = -TorsoCir, WaistbandWidth tall. With
        ' TorsoCir 30 and width 2 the corners are (0,0), (-30,0), (-30,2) and (0,2).
        gActiveCAD.SetLayer(-1, 135)
        gActiveCAD.SetColor(-1, colWaistband)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtSetting.WaistbandWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -(udtSetting.TorsoCir)
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -(udtSetting.TorsoCir)
        dpP0.Y = udtSetting.WaistbandWidth
        dpP1.X = 0
        dpP1.Y = udtSetting.WaistbandWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -(udtSetting.TorsoCir)
        dpP0.Y = 0
        dpP1.X = -(udtSetting.TorsoCir)
        dpP1.Y = udtSetting.WaistbandWidth
        Call AddLineBP(dpP0, dpP1)

        ' Vertical marking at half the torso circumference, so a 30 torso puts it at x = -15.
        dpP0.X = -(udtSetting.TorsoCir / 2)
        dpP0.Y = 0
        dpP1.X = dpP0.X
        dpP1.Y = udtSetting.WaistbandWidth
        Call DrawMarkings(dpP0, dpP1)

        ' Seam allowance is added only when SeamAll is positive. A zero or negative setting leaves
        ' just the bare outline.
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)

        ' Only these three styles get a label and a call to SeparatePieces. Any other style leaves
        ' the outline unlabelled and in place.
        Select Case udtStyleText.UStyle

            Case "Drawers"
                dpP0.X = -4
                ' The label sits 4 units in from the front end and 5/20 = 0.25 below the top edge.
                dpP0.Y = udtSetting.WaistbandWidth - (5 / 20)
                gsPieceName = "Waistband"
                Call DrawText(dpP0, 135)
                dpP0.X = 0
                ' Drawers move the piece up by the side seam length plus 3.
                dpP0.Y = gdSideseam + 3
                Call SeparatePieces(135, dpP0)

            Case "Hoop Skirt"
                dpP0.X = -4
                dpP0.Y = udtSetting.WaistbandWidth - (5 / 20)
                gsPieceName = "Waistband"
                Call DrawText(dpP0, 135)
                dpP0.X = 0
                dpP0.Y = 6
                Call SeparatePieces(135, dpP0)

            Case "19th Early Gown" 'belt
                dpP0.X = -4
                dpP0.Y = udtSetting.WaistbandWidth - (5 / 20)
                gsPieceName = "Belt"
                Call DrawText(dpP0, 135)
                dpP0.X = 0
                ' For the gown belt, the piece moves down by the amount the waist is raised.
                dpP0.Y = -(udtSetting.RaiseWaist)
                Call SeparatePieces(135, dpP0)
        End Select

    End Sub

    Friend Sub HipBelt()

        ' Draws a vertical strip WaistbandWidth wide and HipCir - 4 tall. A hip of 40 gives a 36
        ' long strip.
        gActiveCAD.SetLayer(-1, 135)
        gActiveCAD.SetColor(-1, colWaistband)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtMeas.HipCir - 4
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.WaistbandWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.WaistbandWidth
        dpP0.Y = udtMeas.HipCir - 4
        dpP1.X = 0
        dpP1.Y = udtMeas.HipCir - 4
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.WaistbandWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.WaistbandWidth
        dpP1.Y = udtMeas.HipCir - 4
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)

        ' Drawers get neither a label nor a separation offset. Every other style gets both.
        Select Case udtStyleText.UStyle

            Case "Drawers"

            Case Else
                dpP0.X = 1
                dpP0.Y = udtSetting.WaistbandWidth - (5 / 20)
                gsPieceName = "Hip Belt"
                ' The label is rotated 90 degrees so that it runs along the tall strip.
                Call DrawTextToAngle(dpP0, DEG2RAD(90))

                dpP0.X = 8
                dpP0.Y = -20
                Call SeparatePieces(135, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' FExtension and BExtension are module fields, so any branch below that leaves them unset
    ''' draws with whatever the previous call stored. Every branch below sets both.
    ''' </summary>
    Friend Sub HistoricPantWaistband()

        ' The two long edges run from x = FExtension to x = -(BExtension + WaistCir), and the
        ' piece is 2 × dWidth tall with a fold at dWidth. The end lines are drawn later, in the
        ' style branches.
        Dim dWidth As Double = 0
        Dim WaistCir As Double
        Dim MidWaistpt As Double

        gActiveCAD.SetLayer(-1, 135)
        gActiveCAD.SetColor(-1, colWaistband)

        ' For most styles, WaistCir doubles the front and back waist lengths. For example, front 7
        ' and back 8 give (7 + 8) × 2 = 30. "17th Early Gown 2" instead uses the measured waist
        ' plus ease.
        Select Case udtStyleText.UStyle

            Case "Panier"
                WaistCir = (gdFWaistLength + gdBWaistLength) * 2
                FExtension = 0
                BExtension = 0

            Case "17th Early Gown 2"
                WaistCir = udtMeas.WaistCir + udtSetting.WaistEase
                FExtension = 0
                BExtension = 0

            Case "Ruffled Bustle", "Half Bustle", "Ruffled Petticoat", "DartedPetticoat", "Petticoat Bustle"
                WaistCir = (gdFWaistLength + gdBWaistLength) * 2
                ' Petticoat and bustle styles extend 3 past the front end. The catch-all branch
                ' below extends 3 past the back end instead.
                FExtension = 3
                BExtension = 0

            Case Else
                WaistCir = (gdFWaistLength + gdBWaistLength) * 2
                FExtension = 0
                BExtension = 3

        End Select

        dWidth = udtSetting.WaistbandWidth
        dpP0.X = FExtension
        dpP0.Y = 0
        dpP1.X = -(BExtension + WaistCir)
        dpP1.Y = 0
        ' With WaistCir 30 and BExtension 3, this bottom edge runs from x = 0 to x = -33.
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -(BExtension + WaistCir)
        dpP0.Y = dWidth * 2
        dpP1.X = FExtension
        dpP1.Y = dWidth * 2
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -(BExtension + WaistCir)
        dpP0.Y = dWidth
        dpP1.X = FExtension
        dpP1.Y = dWidth
        ' Fold line at half the band height.
        Call DrawMarkings(dpP0, dpP1)

        ' Each branch draws its own end lines and centre markings.
        Select Case udtStyleText.UStyle

            Case "DartedPetticoat", "Ruffled Petticoat", "Petticoat Bustle"
                MidWaistpt = WaistCir / 2
                dpP0.X = FExtension
                dpP0.Y = dWidth * 2
                dpP1.X = FExtension
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

                ' When FExtension is 3, the front end line sits at x = 3 and this marking at x = 0
                ' shows the centre front within the extension.
                dpP0.X = 0
                dpP0.Y = dWidth * 2
                dpP1.X = 0
                dpP1.Y = 0
                Call DrawMarkings(dpP0, dpP1)

                ' The back-centre line sits at half the circumference, for example x = -15 of 30.
                ' It carries the "Sideseam" label at fold height.
                dpP0.X = -MidWaistpt
                dpP0.Y = 0
                dpP1.X = dpP0.X
                dpP1.Y = dWidth * 2
                Call DrawCB(dpP0, dpP1)

                dpP0.X = -MidWaistpt
                dpP0.Y = dWidth
                gsPieceName = "Sideseam"
                Call DrawTextToAngle(dpP0, gdRAngle)

                ' BExtension is zero for these styles, so this end line meets the long edges at
                ' -WaistCir.
                dpP0.X = -WaistCir
                dpP0.Y = 0
                dpP1.X = dpP0.X
                dpP1.Y = dWidth * 2
                Call AddLineBP(dpP0, dpP1)

            Case "Panier"
                MidWaistpt = WaistCir / 2
                dpP0.X = 0
                dpP0.Y = dWidth * 2
                dpP1.X = 0
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

                ' Panier marks filled circles at both corners of the front end, of the midpoint
                ' and of the back end. No line is drawn at the midpoint itself.
                Call FilledCircleMarking(dpP0)
                Call FilledCircleMarking(dpP1)

                dpP0.X = -MidWaistpt
                dpP0.Y = 0
                dpP1.X = dpP0.X
                dpP1.Y = dWidth * 2

                Call FilledCircleMarking(dpP0)
                Call FilledCircleMarking(dpP1)

                dpP0.X = -WaistCir
                dpP0.Y = 0
                dpP1.X = dpP0.X
                dpP1.Y = dWidth * 2
                Call AddLineBP(dpP0, dpP1)

                Call FilledCircleMarking(dpP0)
                Call FilledCircleMarking(dpP1)

            Case "SpanishFarthingale"
                MidWaistpt = WaistCir / 2
                dpP0.X = 0
                dpP0.Y = dWidth * 2
                dpP1.X = 0
                dpP1.Y = 0
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -MidWaistpt
                dpP0.Y = 0
                dpP1.X = dpP0.X
                dpP1.Y = dWidth * 2
                Call DrawCB(dpP0, dpP1)

                ' The text sits 1/8 left of the centre-back line, at fold height.
                dpP0.X = dpP0.X - (1 / 8)
                dpP0.Y = dWidth
                Call DrawCBText(dpP0)

                dpP0.X = -WaistCir
                dpP0.Y = 0
                dpP1.X = dpP0.X
                dpP1.Y = dWidth * 2
                Call AddLineBP(dpP0, dpP1)

                'Draw in curve of waistband
                dpP0.X = -(MidWaistpt + gdBWaistLength)
                ' Circles on the bottom edge at MidWaistpt ± gdBWaistLength. With a midpoint of 15
                ' and a back length of 8, they fall at x = -23 and x = -7.
                dpP0.Y = 0
                Call CircleMarking(dpP0)
                dpP0.X = -(MidWaistpt - gdBWaistLength)
                dpP0.Y = 0
                Call CircleMarking(dpP0)

            Case Else
                ' For the remaining styles, the closure code chooses where the centre front,
                ' centre back and end lines go.
                Select Case udtStyle.UClosure
                    Case 1  'Button fastening
                        dpP0.X = FExtension
                        dpP0.Y = dWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        Call AddLineBP(dpP0, dpP1)

                        ' Centre front is at x = 0. The centre back marking is at half the
                        ' circumference, and the back end is placed BExtension beyond -WaistCir.
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = dpP0.X
                        dpP1.Y = dWidth * 2
                        Call DrawCF(dpP0, dpP1)

                        dpP0.X = dpP0.X - (1 / 8)
                        dpP0.Y = dWidth
                        Call DrawCFText(dpP0)

                        dpP0.X = -WaistCir / 2
                        dpP0.Y = 0
                        dpP1.X = dpP0.X
                        dpP1.Y = dWidth * 2
                        Call DrawMarkings(dpP0, dpP1)

                        dpP0.X = dpP0.X - (1 / 8)
                        dpP0.Y = dWidth
                        Call DrawCBText(dpP0)

                        dpP0.X = -(WaistCir + BExtension)
                        dpP0.Y = 0
                        dpP1.X = dpP0.X
                        dpP1.Y = dWidth * 2
                        Call AddLineBP(dpP0, dpP1)

                        'Draw in curve of waistband
                        dpP0.X = -(gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(gdBWaistLength)
                        dpP1.Y = 1 / 4
                        Call DrawNotch(dpP0, dpP1)

                        dpP0.X = -(WaistCir - gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(WaistCir - gdBWaistLength)
                        dpP1.Y = 1 / 4
                        Call DrawNotch(dpP0, dpP1)

                    ' Here centre front moves to the middle of the band and the centre back label
                    ' goes at the -WaistCir end, with the extension drawn beyond it.
                    Case 3, 16
                        'tie closure, skirt front w/placket
                        dpP0.X = FExtension
                        dpP0.Y = dWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = -WaistCir / 2
                        dpP0.Y = 0
                        dpP1.X = dpP0.X
                        dpP1.Y = dWidth * 2
                        Call DrawCF(dpP0, dpP1)

                        dpP0.X = dpP0.X - (1 / 8)
                        dpP0.Y = dWidth
                        Call DrawCFText(dpP0)

                        dpP0.X = -WaistCir
                        dpP0.Y = 0
                        dpP1.X = -WaistCir
                        dpP1.Y = dWidth * 2
                        Call DrawMarkings(dpP0, dpP1)

                        dpP0.X = dpP0.X - (1 / 8)
                        dpP0.Y = dWidth
                        Call DrawCBText(dpP0)

                        dpP0.X = -(WaistCir + BExtension)
                        dpP0.Y = 0
                        dpP1.X = dpP0.X
                        dpP1.Y = dWidth * 2
                        Call AddLineBP(dpP0, dpP1)

                    ' This branch has no centre labels. It draws notches, a full-height notch at
                    ' -(front + back length) and end lines at FExtension and -WaistCir.
                    Case Else
                        'Draw in curve of waistband
                        dpP0.X = -(gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(gdBWaistLength)
                        dpP1.Y = 1 / 4
                        Call DrawNotch(dpP0, dpP1)

                        dpP0.X = -(WaistCir - gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(WaistCir - gdBWaistLength)
                        dpP1.Y = 1 / 4
                        Call DrawNotch(dpP0, dpP1)

                        'Draw in line depicting waist/hip curve
                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        ' Because WaistCir is (front + back) × 2 in this path, this full-height
                        ' notch falls exactly halfway. For example, x = -15 on a 30 band.
                        dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = dWidth * 2
                        Call DrawNotch(dpP0, dpP1)

                        'Draw in Center Front line
                        dpP0.X = 0
                        dpP0.Y = dWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        Call DrawMarkings(dpP0, dpP1)

                        'This adds extension on skirt
                        dpP0.X = FExtension
                        dpP0.Y = dWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = -WaistCir
                        dpP0.Y = 0
                        dpP1.X = -WaistCir
                        dpP1.Y = dWidth * 2
                        Call AddLineBP(dpP0, dpP1)
                End Select

        End Select

        ' The label sits 4 units in from x = 0, at fold height. Its text depends on the style.
        dpP0.X = -(4)
        dpP0.Y = dWidth
        Select Case udtStyleText.UStyle
            Case "Panier"
                gsPieceName = "Casing"
            Case "SpanishFarthingale"
                gsPieceName = "Back Waistband"
            Case Else
                gsPieceName = "Waistband"
        End Select
        Call DrawText(dpP0, 135)

        ' Seams are added after every line and the label have been drawn.
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)

        ' Separation offset for each style. SpanishFarthingale uses half the raw measured waist,
        ' not WaistCir, for its X shift.
        Select Case udtStyleText.UStyle

            Case "Panier"
                dpP0.X = 10
                dpP0.Y = 8
            Case "SpanishFarthingale"
                dpP0.X = -(udtMeas.WaistCir / 2)
                dpP0.Y = 20
            Case "Half Bustle"
                dpP0.X = 10
                dpP0.Y = 10
            Case "19th Late Gown"
                dpP0.X = 0
                dpP0.Y = 17
            Case "DartedPetticoat", "Ruffled Petticoat", "Petticoat Bustle"
                dpP0.X = 0
                ' Petticoat styles move the piece down past the finished skirt length plus 10.
                dpP0.Y = (udtSetting.SkirtFinLength + 10)
            Case "17th Early Gown 1"
                dpP0.X = -5
                dpP0.Y = -15
            Case Else
                dpP0.X = 0
                dpP0.Y = -(10)
        End Select

        Call SeparatePieces(135, dpP0)

    End Sub

    Friend Sub HistoricTieWaistband()

        ' The band runs in positive X from 0 to the measured waist plus 20. dWidth is fixed at 1,
        ' so the band is 2 tall regardless of the WaistbandWidth setting.
        Dim WaistCir As Double = 0
        Dim dWidth As Double = 1
        Dim MidWaist As Double = 1

        gActiveCAD.SetLayer(-1, 137)
        gActiveCAD.SetColor(-1, colTieWaistband)

        WaistCir = udtMeas.WaistCir + 20
        ' MidWaist is the exact middle of the band. For example, a 27 waist gives 47 total and a
        ' middle at 23.5.
        MidWaist = WaistCir / 2
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = WaistCir
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = MidWaist
        dpP0.Y = 0
        dpP1.X = MidWaist
        dpP1.Y = dWidth * 2
        Call DrawMarkings(dpP0, dpP1)

        ' Circles at MidWaist ± a quarter of the waist. A 27 waist gives 23.5 ± 6.75, so 16.75 and
        ' 30.25, spanning half the waist around the middle.
        dpP0.X = MidWaist + (udtMeas.WaistCir / 4)
        dpP0.Y = 0
        Call CircleMarking(dpP0)
        dpP0.X = MidWaist - (udtMeas.WaistCir / 4)
        dpP0.Y = 0
        Call CircleMarking(dpP0)

        dpP0.X = WaistCir
        dpP0.Y = dWidth * 2
        dpP1.X = 0
        dpP1.Y = dWidth * 2
        Call AddLineBP(dpP0, dpP1)

        ' The same two circles are repeated on the top edge, directly above the bottom ones.
        dpP0.X = MidWaist + (udtMeas.WaistCir / 4)
        dpP0.Y = dWidth * 2
        Call CircleMarking(dpP0)
        dpP0.X = MidWaist - (udtMeas.WaistCir / 4)
        dpP0.Y = dWidth * 2
        Call CircleMarking(dpP0)

        dpP0.X = WaistCir
        dpP0.Y = dWidth
        dpP1.X = 0
        dpP1.Y = dWidth
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dWidth * 2
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = WaistCir
        dpP0.Y = 0
        dpP1.X = dpP0.X
        dpP1.Y = dWidth * 2
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(137, colTieWaistband, False)

        ' The label sits 4 in from the left end. Farthingale and panier styles call it the front
        ' band to pair with the back band from HistoricPantWaistband.
        dpP0.X = 4
        dpP0.Y = dWidth
        Select Case udtStyleText.UStyle
            Case "SpanishFarthingale", "Panier"
                gsPieceName = "Front Waistband"
            Case Else
                gsPieceName = "Waistband"
        End Select
        Call DrawText(dpP0, 137)

        ' SpanishFarthingale and Panier shift left by the measured waist + 20, which equals
        ' WaistCir here.
        Select Case udtStyleText.UStyle

            Case "SpanishFarthingale", "Panier"
                dpP0.X = -(udtMeas.WaistCir + 20)
                dpP0.Y = 10

            Case "17th Early Gown 2"
                dpP0.X = -WaistCir
                ' The second early gown moves down by its finished length plus 7.
                dpP0.Y = -(7 + udtSetting.FinLength)

            Case "17th Early Gown 1"
                dpP0.X = -WaistCir
                dpP0.Y = -15

            Case Else
                dpP0.X = 0
                dpP0.Y = -10
        End Select
        Call SeparatePieces(137, dpP0)

    End Sub

    ''' <summary>
    ''' Adds a casing above the front skirt waist. The casing top is raised by the band width plus
    ''' 1/2, with fold and stitching markings in between. The routine also records the front waist
    ''' length.
    ''' </summary>
    Friend Sub DrawHistoricSkirtFrontCasing(CfWaistPt As modStructures.Point2d, _
                             FSideWaist As modStructures.Point2d, _
                             FSideHip As modStructures.Point2d)


        ' Casing height. A band width of 1 gives 1.5.
        Dim dTopExt As Double

        ' Because FExtension is zeroed here, CfCasingSeamPt.X below equals the centre-front X.
        FExtension = 0
        gdFHemlineExt = 0
        dTopExt = udtSetting.WaistbandWidth + (1 / 2)

        'Adds x"(1/2) for casing then seam or fold allowance
        Dim CfCasingPt, FSideCasingPt, CfCasingSeamPt, FSideHipCasingPt As modStructures.Point2d

        ' The top corners sit dTopExt above the waist points. The seam points start at half that
        ' height, for the first marking.
        FSideCasingPt.X = FSideWaist.X
        FSideCasingPt.Y = FSideWaist.Y + dTopExt

        CfCasingPt.X = CfWaistPt.X
        CfCasingPt.Y = CfWaistPt.Y + dTopExt

        FSideHipCasingPt.X = FSideWaist.X
        FSideHipCasingPt.Y = FSideWaist.Y + (dTopExt / 2)

        CfCasingSeamPt.X = CfWaistPt.X + FExtension
        CfCasingSeamPt.Y = CfWaistPt.Y + (dTopExt / 2)

        Call DrawMarkings(CfWaistPt, FSideWaist)
        ' Front waist length is measured between the given waist points. HistoricPantWaistband
        ' reads it when sizing WaistCir.
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        Call AddLineBP(FSideWaist, FSideCasingPt)
        Call AddLineBP(CfCasingPt, FSideCasingPt)
        Call DrawMarkings(CfCasingSeamPt, FSideHipCasingPt)

        ' The same points are reused, now 1/2 above the waist, for a second marking line at the
        ' stitching height.
        FSideHipCasingPt.X = FSideWaist.X
        FSideHipCasingPt.Y = FSideWaist.Y + (1 / 2)

        CfCasingSeamPt.X = CfWaistPt.X
        CfCasingSeamPt.Y = CfWaistPt.Y + (1 / 2)

        Call DrawMarkings(CfCasingSeamPt, FSideHipCasingPt)

        ' Circle placed 1/2 left of centre front and 1/4 above the waist.
        dpP0.X = CfCasingSeamPt.X - (1 / 2)
        dpP0.Y = CfWaistPt.Y + (1 / 4)
        Call CircleMarking(dpP0)

        ' Closes the centre-front edge from the waist up to the casing top. This overwrites the
        ' shared dpP1.
        dpP1.X = CfCasingPt.X
        dpP1.Y = CfCasingPt.Y
        Call AddLineBP(CfWaistPt, dpP1)

    End Sub

End Module
