Option Strict Off
Option Explicit On

Imports System.Math
Imports DevExpress.Utils.Drawing.Helpers

Partial Module modSlackStyles

    Dim bReturnVal As Boolean
    Dim lLayer As Long
    Dim EHandle As Long
    Const FLYFRONT As Integer = 9 ' LClosure of the front fly, as the other pant styles test it

    ''' <summary>
    ''' These points and widths are module-level and shared by all four drawing routines. Each
    ''' routine calls GetPantDimensions first so that it works from freshly located values.
    ''' </summary>
    Dim InseamAtHem As modStructures.Point2d
    Dim gdpFInseam As modStructures.Point2d
    Dim gdpFInseamAtHem As modStructures.Point2d
    Dim gdpFSsAtHem As modStructures.Point2d
    Dim SsAtKnee As modStructures.Point2d
    Dim InseamAtKnee As modStructures.Point2d
    Dim BMidSideHip As modStructures.Point2d
    Dim FMidSideHip As modStructures.Point2d
    Dim FCenterHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d
    Dim HemAllowance As Double
    Dim YokeSideWaist As modStructures.Point2d
    Dim BackYokePt As modStructures.Point2d
    Dim dYokeWidth As Double
    Dim FMidCrotch As modStructures.Point2d
    Dim BMidCrotch As modStructures.Point2d
    Dim CfWaistPt As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim SsPivotPt As modStructures.Point2d
    Dim INPivotPt As modStructures.Point2d
    Dim LeftBot As modStructures.Point2d
    Dim RightBot As modStructures.Point2d
    Dim BCrotchPt As modStructures.Point2d
    Dim FWaist As Double
    Dim BWaist As Double
    Dim SDart As Double
    Dim Sideseam As Double
    Dim CFront As Double
    Dim CBack As Double
    Dim dAngle As Double
    Dim FGrain As Double
    Dim BGrain As Double
    Dim FHem As Double
    Dim BHem As Double
    Dim FDart As Double
    Dim BDart As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double
    Dim CbWaistPt As modStructures.Point2d
    Dim FSideWaist As modStructures.Point2d
    Dim LDart1 As modStructures.Point2d
    Dim DartPt1 As modStructures.Point2d
    Dim RDart1 As modStructures.Point2d
    Dim RDart2 As modStructures.Point2d
    Dim LDart2 As modStructures.Point2d
    Dim DartPt2 As modStructures.Point2d
    Dim RDart3 As modStructures.Point2d
    Dim LDart3 As modStructures.Point2d
    Dim DartPt3 As modStructures.Point2d
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim Ss As modStructures.Point2d
    Dim Inseam As modStructures.Point2d
    Dim LegLength As Double
    Dim ArcLength As Double
    Dim CrotchInt As modStructures.Point2d
    Dim MidCrotch As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d
    Dim FCrotchPt As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    Dim DartAngle As Double
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim FCwd As Double

    Dim FSideHip As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d

    ''' <summary>
    ''' Draws the front slacks piece on layer 108 from the shared module points. Any exception goes
    ''' to GeneralError with this method's name and is not rethrown, so shapes added before the
    ''' failure stay on the drawing.
    ''' </summary>
    Friend Sub SlacksFront()

        Try

            gActiveCAD.SetLayer([CADLayer]:=108)
            gActiveCAD.SetColor([CADColour]:=colLFront)

            ' Every point and width used below comes from this call, so it must run before any
            ' drawing. The front and back routines share these fields.
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            ' First locate Ss and Inseam
            SlackFrontPantLength(Ss, Inseam)

            ' -------------------------------------------------------------------------------------
            '              Locates arcs and lines of the pants style (Front).
            ' -------------------------------------------------------------------------------------

            'Then locate the front pattern knee points at Ss and Inseam

            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            'The following dp's are used to draw the notches as the lines and are used for the drawing of the knee curves
            FMidSideHip.X = FSideHip.X

            ' This is the middle point of the waist-to-hip side seam arc. It sits a quarter inch
            ' above the side hip, toward the waist, because Y falls toward the hem.
            FMidSideHip.Y = FSideHip.Y + QTR_INCH

            ' Draw the front pants casing.
            Select Case udtStyle.LWaist

                ' Casing styles replace the waist darts entirely, so the dart count is not
                ' consulted for them.
                Case PANTS_LOW_WAIST, PULL_ON_WAIST
                    Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case ELASTIC_WAISTLINE
                    ' Draw the elastic waistline.
                    Call DrawElasticFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)


                Case Else

                    'Draw the Front Waistlines here!

                    Select Case udtStyle.NumFWaistDarts

                        Case ZERO_DARTS

                            ' A seated figure with a centre front drop gets a curved waist made of
                            ' two arcs that meet at the waist midpoint. Each arc bows a quarter
                            ' inch past its end point in X. The recorded waist length is the sum
                            ' of both arc lengths.
                            If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                                Call LocateMid(CfWaistPt, FSideWaist, dpP0)
                                dpP1.X = FSideWaist.X + QTR_INCH
                                dpP1.Y = FSideWaist.Y
                                Call AddArcBP(FSideWaist, dpP1, dpP0)

                                gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)

                                dpP1.X = CfWaistPt.X - QTR_INCH
                                dpP1.Y = CfWaistPt.Y
                                Call AddArcBP(CfWaistPt, dpP1, dpP0)

                                gdFWaistLength = gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0)
                            Else
                                ' This is the straight waistline. The recorded length is then just
                                ' the chord from centre front to side waist.
                                Call AddLineBP(CfWaistPt, FSideWaist)

                                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                            End If

                            ' Draw the Faced Waistline.
                            If (udtStyle.LWaist = FACED_WAIST) Then
                                ' For a faced waist, the facing's lower edge is found one
                                ' waistband width down the side seam arc and one waistband width
                                ' down the centre front line.
                                dpP1.X = FSideHip.X
                                dpP1.Y = FSideHip.Y + QTR_INCH
                                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

                                Call Locate(CfWaistPt, FMidHip, udtSetting.WaistbandWidth, RightBot)
                                Call DrawPantsFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, RightBot, FSideWaist, LeftBot)
                            End If

                        Case ONE_DART

                            'Draw one front waist dart
                            Call DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)


                        Case TWO_DARTS

                            'Draw two front waist darts 
                            Call DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)


                        Case THREE_DARTS

                            'Draw three front waist darts 
                            Call DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)

                    End Select

            End Select


            'Draw the front sideseam with markings if needed
            Select Case udtStyle.WaistFit

                ' Only fitted waists get a straight side seam. All other waist fits use the
                ' quarter-inch arc through FMidSideHip.
                Case UEST_FITTED    '= 2
                    Select Case udtStyle.LClosure

                        ' With a small side button, the side seam is drawn as markings instead of
                        ' a solid line.
                        Case SMALLBUTTON
                            Call DrawMarkings(FSideWaist, FSideHip)

                        Case Else
                            Call AddLineBP(FSideWaist, FSideHip)

                    End Select

                Case Else
                    Call AddArcBP(FSideWaist, FMidSideHip, FSideHip)

            End Select

            dpP0.X = FMidHip.X
            dpP0.Y = FSideHip.Y
            gsPieceName = "Hip Line"
            DrawSloperMarkings(dpP0, FSideHip, dpP0.X - 2.0)

            dpP0.X = FSideHip.X
            dpP0.Y = FCrotchPt.Y
            gsPieceName = "Crotch Line"

            If (udtStyle.LClosure = SMALLBUTTON) Then

                ' Draw the small unbuttoned buttonhole in the sideseam.
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            Call FilledRectangleMarking(FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0 + udtSetting.HipShape)

            Call AddLineBP(FSideHip, dpP1)

            ' Draw the KneeLine of the front pants pattern.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                ' This only runs when PantsFinLength exceeds KneeDepth minus gdCrotchDepth. For
                ' example, with 23 and 10 the length must be over 13. Otherwise no knee line is
                ' drawn and gdFKneeWidth keeps whatever value it had before.
                Call DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' The grainline runs FGrain to the right of the side hip, from hip level down to 2
            ' above Ss.Y. The back piece mirrors this using -BGrain.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0

            Call DrawGrainline(dpP0, dpP1)

            ' Draw in the final Front Crotch slant trouser line.
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            ' The crotch curve length is kept so the straight centre front segment can be added to
            ' it below.
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Select Case udtStyle.LClosure

                ' For a fly front, the centre front is drawn as markings, not a cut line.
                Case FLYFRONT
                    ' Draw the markings line, representing where the cloths overlaps the 
                    '   back waistband of the pants for this fly front closure.
                    Call DrawMarkings(CfWaistPt, FMidHip)

                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)

            End Select


            ' The front crotch length is the straight waist-to-hip segment plus the curve. For
            ' example, 4.0 + 7.5 gives 11.5.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            ' SsAtKnee.Y passes the knee level found by GetFrontKneeLine, so that call must come
            ' first.
            Call DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            ' Draws the hemline of the front pants.
            If udtStyle.PantsHemline = FINISHED_LENGTH Then

                Select Case udtStyle.PantLegStyle

                    Case ROLLED_BOTTOM
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1.0 + udtSetting.HipShape)

                        dpP1.X = FCrotchExt - 0.75
                        dpP1.Y = FCrotchPt.Y - FCrotchExt

                        Call RolledCuff(dpP0, Ss, dpP1, Inseam)

                    ' The cuff points sit at knee level, which is the waist Y minus KneeDepth plus
                    ' SsDrop. They lie half the hem width either side of the grainline, shifted by
                    ' KneeCir. For example, with side hip X 0, FGrain 5, FHem 8 and KneeCir 0.5,
                    ' the points are at X 9.5 and 1.5.
                    Case 1, 4

                        dpP0.X = FSideHip.X + FGrain + FHem / 2.0 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2.0 + udtSetting.KneeCir


                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                        Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)

                End Select

            Else
                ' Hemline styles other than finished length ignore PantLegStyle.
                Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            If udtMeas.SeatedFigure Then Call DrawPantsCrotchTuck(FMidHip, FSideHip)

            If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)


            If (udtStyle.LClosure = FLYFRONT) Then
                ' Draw the cut on fly style of closure for the front waistband
                Call CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            ' A seam allowance of zero or less adds no seams.
            If udtSetting.SeamAll > 0 Then
                ' Add a seam allowance to the front pattern piece.
                ' Draw the top and bottom of each piece first.
                AddSeams(108, colLFront, True)
            End If

            ' Locate the text FRONT PANTS STYLE
            dpP0.X = FSideHip.X / 2.0
            ' The label sits LFDartLength + 1 below the centre front waist, at half the side hip
            ' X.
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0)
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)

            ' Generate the pants text on the plot.
            Select Case giGarmentType
                ' Only trousers move the front piece. For other garment types nothing is separated
                ' and gdSloperYOffset is not updated.
                Case TROUSERS

                    Select Case udtStyle.ULength
                        Case THREE_QUARTER_PANTS
                            dpP0.X = 0.0
                            ' The piece is shifted down by the waist height plus 3. For example, a
                            ' centre front waist Y of 30 gives -33. For other lengths, dpP0 still
                            ' holds the label position set above.
                            dpP0.Y = (CfWaistPt.Y + 3.0) * (-1.0)
                        Case FOUR_FIFTHS_PANTS
                            dpP0.X = 0.0
                            dpP0.Y = (CfWaistPt.Y + 7.0) * (-1.0)
                    End Select
                    Call SeparatePieces(108, dpP0)
                    ' Later pieces read the front waist height from gdSloperYOffset.
                    gdSloperYOffset = CfWaistPt.Y

            End Select

        Catch ex As Exception

            Dim sProcName As String

            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the back slacks piece on layer 112. There is no Try here, so exceptions reach the
    ''' caller.
    ''' </summary>
    Friend Sub SlacksBack()

        ' -----------------------------------------------------------------------
        '             Locate the points and draw the lines for the back pants pattern
        ' -----------------------------------------------------------------------

        gActiveCAD.SetLayer([CADLayer]:=112)
        gActiveCAD.SetColor([CADColour]:=colLBack)

        ' First locate Ss and Inseam
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' This is the back pant length. The front uses SlackFrontPantLength, so Ss and Inseam are
        ' overwritten with back values.
        Call SlackBackPantLength(Ss, Inseam)

        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + QTR_INCH

        ' -------------------------------------------------------------------------------------
        '              Locates arcs and lines of the pants style (Back).
        ' -------------------------------------------------------------------------------------
        Select Case udtStyle.LWaist

            Case PANTS_LOW_WAIST, PULL_ON_WAIST
                Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case ELASTIC_WAISTLINE

                ' WildCut dart routines take the side and centre back waist points directly.
                If udtStyle.WildCut Then
                    Call DrawWildCutElasticPantBackDarts(BSideWaist, CbWaistPt)
                Else
                    Call DrawElasticPantBackDarts(BSideWaist)
                End If

            Case Else

                Select Case udtStyle.NumBWaistDarts

                    Case ONE_DART
                        If udtStyle.WildCut Then
                            Call DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt)
                        Else
                            Call DrawOneBackPantDart
                        End If

                    Case TWO_DARTS
                        If udtStyle.WildCut Then
                            Call DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt)
                        Else
                            Call DrawTwoBackPantDarts
                        End If

                    Case THREE_DARTS

                        If udtStyle.WildCut Then
                            Call DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt)
                        Else
                            Call DrawThreeBackPantDarts(BSideWaist)
                        End If

                End Select

        End Select


        ' For a WildCut, the side seam is straight, or markings for a small button, whatever the
        ' WaistFit.
        If udtStyle.WildCut Then
            Select Case udtStyle.LClosure

                Case SMALLBUTTON
                    Call DrawMarkings(BSideWaist, BSideHip)

                Case Else
                    Call AddLineBP(BSideWaist, BSideHip)

            End Select
        Else
            Select Case udtStyle.WaistFit

                Case UEST_FITTED    '= 2

                    Select Case udtStyle.LClosure

                        Case SMALLBUTTON
                            Call DrawMarkings(BSideWaist, BSideHip)

                        Case Else
                            Call AddLineBP(BSideWaist, BSideHip)

                    End Select

                Case Else

                    ' A low waist gets a straight back side seam. Other non-fitted waists use the
                    ' arc through BMidSideHip.
                    If udtStyle.LWaist = PANTS_LOW_WAIST Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        Call AddArcBP(BSideWaist, BMidSideHip, BSideHip)
                    End If

            End Select

        End If

        dpP0.X = BMidHip.X
        dpP0.Y = BSideHip.Y
        gsPieceName = "Hip Line"
        ' Hip line markings extend 2.0 the other way from the front, because the back piece is
        ' mirrored in X.
        DrawSloperMarkings(dpP0, BSideHip, dpP0.X + 2.0)

        dpP0.X = BSideHip.X
        dpP0.Y = BCrotchPt.Y
        gsPieceName = "Crotch Line"

        Call FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0 + udtSetting.HipShape)

        Call AddLineBP(BSideHip, dpP1)

        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0

        Call DrawGrainline(dpP0, dpP1)

        ' Draw the KneeLine of the back pants pattern.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Call DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If


        ' Draw in the final Back Crotch slant trouser line.
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        Call AddLineBP(BMidHip, CbWaistPt)

        ' The back crotch length is the straight centre back segment plus the back crotch curve.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        If udtStyle.LClosure = SMALLBUTTON Then
            ' Draw the small unbuttoned buttonhole in the sideseam.
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        Call DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' Draw in the back pants hemline.
        If udtStyle.PantsHemline = FINISHED_LENGTH Then

            Select Case udtStyle.PantLegStyle

                ' Unlike the front, the back rolled cuff starts HipDepth + 1 below the side waist
                ' and ends at the back crotch point itself.
                Case ROLLED_BOTTOM
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1.0)

                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y

                    Call RolledCuff(dpP0, Ss, dpP1, Inseam)

                Case 1, 4

                    ' This mirrors the front cuff points about the back grainline. For example,
                    ' with side hip X 0, BGrain 5, BHem 8 and KneeCir 0.5, the points are at X
                    ' -9.5 and -1.5.
                    dpP0.X = BSideHip.X - BGrain - BHem / 2.0 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2.0 - udtSetting.KneeCir

                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                    Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)

            End Select
        Else
            Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If


        If udtSetting.SeamAll > 0 Then
            ' Add a seam allowance to the back pattern piece.
            ' Draw the top and bottom of each piece first.
            AddSeams(112, colLBack, True)
        End If

        ' Locate the text BACK PANTS STYLE
        dpP0.X = -(gdBodyWidth - 2.0)
        ' The label sits 2 inside the body width and 4 below the centre back waist. For example, a
        ' gdBodyWidth of 20 gives X -18.
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)

        ' Generate the pants text on the plot.
        Select Case giGarmentType
            Case TROUSERS

                Select Case udtStyle.ULength
                    Case THREE_QUARTER_PANTS
                        ' Back trouser pieces are shifted horizontally by the sloper offset, but
                        ' vertically by the same front waist height as the front piece.
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = (CfWaistPt.Y + 3.0) * (-1.0)
                    Case FOUR_FIFTHS_PANTS
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = (CfWaistPt.Y + 7.0) * (-1.0)
                End Select

            Case Else
                ' For other garment types with two darts, the piece moves left by 6 plus the pleat
                ' width. For example, a PleatWidth of 1.5 gives -7.5.
                If udtStyle.LDarts = TWO_DARTS Then
                    dpP0.X = -(6.0 + udtSetting.PleatWidth)

                Else
                    dpP0.X = FSideHip.X
                End If
                dpP0.Y = 0.0

        End Select

        ' The back piece is always separated, whatever the garment type, unlike the front.
        Call SeparatePieces(112, dpP0)


    End Sub

#Region "Side Placket Sub Routines"


    ''' <summary>
    ''' Side placket front piece. It always uses a casing and a straight side seam, with the placket
    ''' running from the side waist down to Ss. PantLegStyle and PantsHemline are not consulted.
    ''' </summary>
    Friend Sub SidePlacketSlacksFront()

        Try

            ' -------------------------------------------------------------------------------
            '              Locate the points for the front pants pattern
            '              LAYER = 108 'Front Pattern
            ' -------------------------------------------------------------------------------
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            'Firstly locate Ss and Inseam
            SlackFrontPantLength(Ss, Inseam)

            '  Locates arcs and lines of the pants style (Front).
            'Then locate the front pattern knee points at Ss and Inseam

            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' The layer is set after the dimension calls here, which is still before anything is
            ' drawn.
            gActiveCAD.SetLayer([CADLayer]:=108)
            gActiveCAD.SetColor([CADColour]:=colLFront)

            'The following dp's are used to draw the notches as the lines and are used for the drawing of the knee curves
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + QTR_INCH

            ' Draw the front pants casing.
            Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)

            Call AddLineBP(FSideWaist, FSideHip)
            ' The placket runs from the side waist to the side seam hem point Ss, so Ss must
            ' already be located.
            Call FrontSideseamPlacket(FSideWaist, Ss)
            Call FilledRectangleMarking(FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0 + udtSetting.HipShape)

            Call AddLineBP(FSideHip, dpP1)

            ' Draw the KneeLine of the front pants pattern.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                Call DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0

            Call DrawGrainline(dpP0, dpP1)

            ' Draw in the final Front Crotch slant trouser line.
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Select Case udtStyle.LClosure

                Case FLYFRONT
                    ' Draw the markings line, representing where the cloths overlaps the 
                    '   back waistband of the pants for this fly front closure.
                    Call DrawMarkings(CfWaistPt, FMidHip)

                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)

            End Select

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            Call DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)


            ' Draws the hemline of the front pants.
            Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            If udtMeas.SeatedFigure Then Call DrawPantsCrotchTuck(FMidHip, FSideHip)

            If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

            If (udtStyle.LClosure = FLYFRONT) Then
                ' Draw the cut on fly style of closure for the front waistband
                Call CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                ' Add a seam allowance to the front pattern piece.
                ' Draw the top and bottom of each piece first.
                AddSeams(108, colLFront, True)
            End If

            ' Locate the text FRONT PANTS STYLE
            dpP0.X = FSideHip.X / 2.0
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1.0)
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)

            ' Generate the pants text on the plot.
            Select Case giGarmentType
                Case TROUSERS

                    Select Case udtStyle.ULength
                        Case THREE_QUARTER_PANTS
                            dpP0.X = 0.0
                            dpP0.Y = (CfWaistPt.Y + 3.0) * (-1.0)
                        Case FOUR_FIFTHS_PANTS
                            dpP0.X = 0.0
                            dpP0.Y = (CfWaistPt.Y + 7.0) * (-1.0)
                    End Select
                    Call SeparatePieces(108, dpP0)
                    gdSloperYOffset = CfWaistPt.Y

            End Select

        Catch ex As Exception

            Dim sProcName As String

            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(sProcName, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Side placket back piece. It always uses a casing, with no Try, so exceptions reach the
    ''' caller.
    ''' </summary>
    Friend Sub SidePlacketSlacksBack()

        ' -----------------------------------------------------------------------
        '             Locate the points and draw the lines for the back pants pattern
        ' -----------------------------------------------------------------------

        gActiveCAD.SetLayer([CADLayer]:=112)
        gActiveCAD.SetColor([CADColour]:=colLBack)

        ' First locate Ss and Inseam
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Call SlackBackPantLength(Ss, Inseam)

        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + QTR_INCH

        ' -------------------------------------------------------------------------------------
        '              Locates arcs and lines of the pants style (Back).
        ' -------------------------------------------------------------------------------------

        Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

        Call AddLineBP(BSideWaist, BSideHip)

        Call FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1.0 + udtSetting.HipShape)

        ' On this piece, the short line below the side hip is drawn as markings rather than a
        ' solid line.
        Call DrawMarkings(BSideHip, dpP1)

        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2.0

        Call DrawGrainline(dpP0, dpP1)

        ' Draw the KneeLine of the back pants pattern.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Call DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        ' Draw in the final Back Crotch slant trouser line.
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        Call AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        ' The back placket runs from the back side waist to Ss, which here is the back hem point
        ' from SlackBackPantLength.
        Call BackSideseamPlacket(BSideWaist, Ss)

        Call DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' Draw in the back pants hemline.
        Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)


        If udtSetting.SeamAll > 0 Then
            ' Add a seam allowance to the back pattern piece.
            ' Draw the top and bottom of each piece first.
            AddSeams(112, colLBack, True)
        End If

        ' Locate the text BACK PANTS STYLE
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)

        ' The piece is always separated by the side hip X at Y 0, with no garment type check.
        dpP0.X = FSideHip.X
        dpP0.Y = 0.0

        Call SeparatePieces(112, dpP0)

    End Sub

#End Region
End Module
