''' <summary>
''' Builds the front neckline outline of a pattern piece in the active CAD drawing. The shape comes
''' from the neckline style code and is drawn from measurements, settings and the global front neck
''' and shoulder points. DrawFrontNeckline sets the layer and colour and dispatches on
''' udtStyle.FNeckline to one drawing routine per shape. DrawRaglanFrontNeckline,
''' DrawYokeFrontNeckline and DrawShirtYokeFrontNeckline reuse those routines for other pieces, and
''' DrawRightFrontNeckline draws mirrored shapes with X negated. Many routines fetch the center
''' front neck point with GetCfNeckPoint, emit entities with AddArcBP and AddLineBP, and store the
''' drawn length in gdFNeckLength. The Private points below are scratch space that the routines
''' overwrite in turn, so a value means something only between its assignment and its use inside one
''' routine.
''' </summary>
Module modNecklineShapesFront
    '^
    '^ Routine: DrawFrontNeckline
    '^
    '^ Description: This routine draws the front neckline.
    '^
    '^    Date: 11/14/97
    '^
    Private dpP0 As Point2d
    ''' <summary>
    ''' Shared scratch points, together with dpP0 above and the P0 to P3, Int1 and neck points
    ''' below. The routines here reassign them freely and call one another, so a caller must not
    ''' rely on any of them surviving a call into another routine of this module.
    ''' </summary>
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d
    Private CenterTop As Point2d
    Private CenterBottom As Point2d
    ''' <summary>
    ''' Intersection scratch used by the facing-band code; DrawRaglanFrontNeckline declares a local
    ''' of the same name that hides it.
    ''' </summary>
    Private Int1 As Point2d
    Private BNeckPt As Point2d
    ''' <summary>
    ''' Module-level dart point. DrawFrontNeckline and several helpers set it to X = -BustPoint and
    ''' Y = Cf + 2.75 + FNeckPoint - BustDepth; for example, Cf 16, FNeckPoint 0 and BustDepth 10
    ''' give Y 8.75. Routines that take FUDartPoint as a parameter or declare a local of that name
    ''' hide this field.
    ''' </summary>
    Private FUDartPoint As Point2d
    Private FLDartPoint As Point2d
    ''' <summary>
    ''' Center front neck point filled by GetCfNeckPoint in the helper routines. DrawFrontNeckline
    ''' and several others declare a local with the same name that hides it, so values they adjust
    ''' do not reach the helpers.
    ''' </summary>
    Private CfNeckPt As Point2d
    ''' <summary>
    ''' Only DrawPleatedNeckline uses these, to size the pleat depth.
    ''' </summary>
    Private NeckTop As Point2d, NeckBottom As Point2d
    Private Depth As Double
    ''' <summary>
    ''' Filled by GetExtensions in the routines that draw a center front edge. It is the X of the
    ''' vertical line that the facing seam is clipped against and where the extension edge is drawn.
    ''' </summary>
    Private FExtension As Double
    Private BExtension As Double
    ''' <summary>
    ''' Scratch distance, usually set from LINELENGTH of the same two points handed to LinePt on the
    ''' next line, so the moved point keeps its distance from the pivot point.
    ''' </summary>
    Private LegLength As Double
    Private dpMidDart As Point2d
    ''' <summary>
    ''' dAngle is scratch set by CalcAngle or INCHtoRAD just before the LinePt calls that read it.
    ''' </summary>
    Private dAngle As Double, BustAdj As Double
    Private lReturnVal As Long

    ''' <summary>
    ''' Entry point for the front neckline. It sets layer iLayerNum and colour LayerColor, computes
    ''' the shared points, and then draws at most one shape, chosen by udtStyle.FNeckline. Style
    ''' codes not listed in the Select Case draw nothing. FinLength goes only to routines that clamp
    ''' depth against it or place the fold at it.
    ''' </summary>
    Friend Sub DrawFrontNeckline(ByVal FinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        '^
        '^ Routine: DrawFrontNeckline
        '^
        '^ Description: This routine draws the front neckline.
        '^
        '^    Date: 11/14/97
        '^

        Dim CfNeckPt As Point2d
        Dim FNeckPt As Point2d
        Dim FShldPt As Point2d
        Dim BackShoulderDart As Double
        Dim FrontShoulderDart As Double
        Dim AddToCf As Double
        ' The two tests are complementary, so exactly one applies: a ButtonWidth of 0.5 gives
        ' 0.25, and 0.75 or more gives 0.5.
        If (udtSetting.ButtonWidth < 0.75) Then FrontShoulderDart = 0.25
        If (udtSetting.ButtonWidth >= 0.75) Then FrontShoulderDart = 0.5

        ' Fills the local CfNeckPt, which hides the module field. Only the inline branches below
        ' (25, 23, 19, 22 and 4) use this local; the called routines fetch their own.
        Call GetCfNeckPoint(CfNeckPt)

        ' Writes the module-level FUDartPoint. Routines that take FUDartPoint as a parameter
        ' receive this value from the dispatch below.
        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        ' Copies the global neck and shoulder points into locals, so branch 25 can move FNeckPt
        ' without altering gdpFNeckPt.
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y
        FShldPt.X = gdpFShldPt.X
        FShldPt.Y = gdpFShldPt.Y

        ' The layer and colour are set before dispatching, so entities added by the chosen routine
        ' land on iLayerNum. The lapel, shawl and similar routines also receive both values
        ' directly.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.FNeckline
            Case 7 : Call DrawFunnelNeck(FNeckPt)
            Case 15 : Call DrawBuiltUpNeck(FNeckPt)
            ' The draped shape is the only one here that receives the shoulder point, which it
            ' uses as a pivot, and the finished length, where it places the fold.
            Case 8 : Call DrawDrapedNeckline(FShldPt, FinLength, FNeckPt)
            Case 24 : Call DrawPleatedNeckline(FNeckPt)
            Case 26 : Call DrawSteppedNeckline(FNeckPt)
            Case 9 : Call DrawTriangleNeckline(FinLength, FNeckPt)
            Case 10 : Call DrawKeyholeNeckline(FinLength, FNeckPt)
            Case 18 : Call DrawDiamondNeckline(FinLength, FNeckPt)
            Case 2 : Call DrawScoopNeckline(FUDartPoint, FNeckPt) '   DrawUpperArmscyeCurve
                '3/1/08
            Case 28 : Call DrawJeweledVeeNeckline(FUDartPoint, FNeckPt)
            Case 17 : Call DrawVeeBoatNeckline(FNeckPt)
            Case 3 : Call DrawVeeNeckline(FUDartPoint, FNeckPt) '
            Case 16 : Call DrawCurvedVeeNeckline(FUDartPoint, FNeckPt)
            Case 27 : Call DrawTajNeckline(FUDartPoint, FNeckPt)
            Case 5 : Call DrawSweetHeartNeckline(FUDartPoint, FNeckPt)
            Case 6 : Call DrawSquareNeckline(FUDartPoint, FNeckPt)
            ' Codes 1, 21 and 30 share the jewel shape.
            Case 1, 21, 30 : Call DrawJewelNeckline(FNeckPt) ' DrawUpperArmscyeCurve
            Case 25
                ' LinePt receives FUDartPoint, FNeckPt, their current distance and gdRAngle, and
                ' writes the result back into FNeckPt. The arc and the midpoint mark that follow
                ' then use the repositioned point.
                LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                LinePt(FUDartPoint, FNeckPt, LegLength, gdRAngle, FNeckPt)

                ' The middle point (-0.25, CfNeckPt.Y) is the same one the jewel neckline uses.
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)

                ' dpP0 becomes the point halfway along the arc; an arc of 7 puts the circle mark
                ' 3.5 from CfNeckPt.
                Call LocatePtArc(CfNeckPt, dpP1, FNeckPt, gdFNeckLength / 2, dpP0)

                Call CircleMarking(dpP0)

            Case 20
                ' For this style only LegLength is computed, and no entity is drawn.
                LegLength = LINELENGTH(FShldPt, FNeckPt)
            Case 23
                ' Extended shoulder: a single arc runs from center front to the shoulder point,
                ' and FNeckWidth moves its middle point sideways.
                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FShldPt)
            Case 19
                ' Two arcs meet at dpP0, at X -2 + FNeckWidth and Y Cf + 0.5 + FNeckHeight. The
                ' first reaches the global neck point, and the second returns to CfNeckPt with the
                ' jewel middle point.
                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                dpP1.X = -2.25 + udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, gdpFNeckPt)

                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(dpP0, dpP1, CfNeckPt)

            Case 22
                ' The armscye intersection is computed at neck height, then its Y is forced to
                ' CfNeckPt.Y, so the drawn line is level from center front.
                Call CalcFrontUpperArmscyeInt(CfNeckPt.Y)
                gdpFArmscyeInt.Y = CfNeckPt.Y
                Call AddLineBP(CfNeckPt, gdpFArmscyeInt)
            Case 4 '1/1/07
                ' The boat routine receives this local center front point instead of calling
                ' GetCfNeckPoint itself.
                Call DrawBoatNeckline(FUDartPoint, CfNeckPt, FNeckPt)
                ' 9/7/07 - put revere and lapel necks here so they don't go through settings.
            Case 11 ' " lapel...diagonal
                ' 1/17/14 Added Revere Vest.
                Select Case udtStyle.CollarStyle
                    ' Revere collar (CollarStyle 28) and all other collar styles each split on the
                    ' style text: exactly "Formal Vest" selects the vest variant, and any other
                    ' text selects the regular one. The comparison is a plain string equality.
                    Case 28
                        If udtStyleText.UStyle = "Formal Vest" Then
                            Call RevereVestNeckline()
                        Else
                            Call RevereNeckline(iLayerNum, LayerColor)
                        End If
                    Case Else
                        If (udtStyleText.UStyle = "Formal Vest") Then
                            Call LapelVestNeckline()
                        Else
                            Call LapelNeckline(iLayerNum, LayerColor)
                        End If
                End Select
            Case 12 '1/29/06
                ' Shawl variants 1 to 4; any other ShawlType draws nothing, and only the plain
                ' shawl has a vest variant.
                Select Case udtStyle.ShawlType
                    Case 1 'shawl
                        If udtStyleText.UStyle = "Formal Vest" Then
                            Call ShawlVestCollar()
                        Else
                            Call ShawlCollar(iLayerNum, LayerColor)
                        End If
                    Case 2 'wing shawl
                            Call WingShawlCollar(iLayerNum, LayerColor)
                    Case 3 'notched shawl
                            Call NotchedShawlCollar(iLayerNum, LayerColor)
                    Case 4 'scalloped shawl
                        Call ScallopedShawlCollar(iLayerNum, LayerColor)
                End Select
            Case 34 ' Shelley
                Call ShelleyNeckline(iLayerNum, LayerColor)
            Case 14 '6/3/05
                ' The assignment persists in udtStyle after this routine returns, so every later
                ' reader of UClosure also sees 14.
                udtStyle.UClosure = 14 ' enforce this...override any user control
                Call BandNeckline(FinLength)
            Case 35 'sally
                Call SallyNeckline(iLayerNum, LayerColor)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the round neck as one arc from FNeckPt through (-0.25, CfNeckPt.Y) to the center front
    ''' neck point. Garment type 1 sends it through DrawArcMarkings, and all other types through
    ''' AddArcBP. FNeckPt need not be the global neck point; the raglan routine passes gdpFMidNeck.
    ''' </summary>
    Friend Sub DrawJewelNeckline(ByVal FNeckPt As Point2d)

        '^
        '^ Routine: DrawJewelNeckline
        '^
        '^ Description: This routine draws the front jewel neckline.
        '^
        '^    Date: 11/17/97
        '^
        '03/05/07 Code restructure - this routine is called from utility only

        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        If (giGarmentType = 1) Then
            Call DrawArcMarkings(FNeckPt, dpP1, CfNeckPt)
        Else
            Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
        End If

        ' Measured over the same three points the arc was drawn with, so the stored length does
        ' not depend on which branch drew it.
        gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)

    End Sub

    ''' <summary>
    ''' Draws a curve from FNeckPt to a jewel point dpP0, then a straight edge from dpP0 to center
    ''' front. With no closure it may draw that edge as center front and add a facing band when
    ''' SeamAll is positive. gdFNeckLength covers only the curved part.
    ''' </summary>
    Friend Sub DrawJeweledVeeNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)

        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        '
        '   Calculate Jeweled front neckline point
        dpP0.X = -1 + udtSetting.FNeckWidth
        ' The jewel point is at X -1 and 0.5 below Cf, each moved by the width and height
        ' settings; for example, Cf 16 with zero settings gives (-1, 15.5).
        dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight

        dpP1.X = FNeckPt.X
        dpP1.Y = FNeckPt.Y - 0.25

        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        Select Case udtStyle.UClosure

            Case 0, 5 'no closure

                ' Garment type 5 or front dart style 4 gets a plain boundary line and no facing; a
                ' flared center front below is handled the same way.
                If (giGarmentType = 5) Or (udtStyle.FDarts = 4) Then
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                    Call AddLineBP(dpP0, CfNeckPt)
                Else

                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                    If (gbFlareCf = True) Then
                        Call AddLineBP(dpP0, CfNeckPt)
                    Else
                        Call DrawCF(dpP0, CfNeckPt)

                        If (udtSetting.SeamAll > 0) Then
                            ' P0 and P1 are the two edge ends, each moved SeamAll along the edge
                            ' toward the other and then SeamAll off it by gdRAngle. The opposite
                            ' signs make up for the reversed direction, so both land on the same
                            ' side and form a line parallel to the edge.
                            Call Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)

                            Call Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension 'NO FRONT EXTENSION
                            dpP1.Y = 0

                            ' Int1 is where that offset line meets the vertical at X = FExtension
                            ' (from neck height down to Y 0), so the seam stops at the extension
                            ' edge.
                            Call FindInt(P0, P1, dpP0, dpP1, Int1)
                            Call DrawHemlineSeam(P0, Int1)

                            dpP0.X = FExtension 'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y

                            ' The extension edge from neck height down to Int1 is drawn as center
                            ' front.
                            Call DrawCF(dpP0, Int1)

                            ' These four calls close the band corner. Each one uses the point just
                            ' computed, with a negative SeamAll passed to Locate, so their order
                            ' cannot change.
                            Call Locate(P0, P1, -udtSetting.SeamAll, P1)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            Call DrawHemlineSeam(P0, P1)

                        End If
                    End If
                End If
            Case Else
                ' Any closure draws only the straight edge from the jewel point to center front,
                ' with no center front marking or facing here.
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the scoop as an arc from center front to a corner NeckPt, then a straight line from
    ''' FNeckPt to NeckPt, storing the sum of both lengths. NeckPt is 0.6875 from FNeckPt in X and
    ''' 1.8125 above the center front neck height, moved by the settings; for example, FNeckPt.X -3
    ''' and CfNeckPt.Y 10 give (-2.3125, 11.8125).
    ''' </summary>
    Friend Sub DrawScoopNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '----------------------------------------------------
        ' Routine:    DrawScoopNeckline
        ' Purpose:    Create scoop neckline pattern.
        ' Date:       11/14/97
        '
        '   Calculate center front neckline point
        Call GetCfNeckPoint(CfNeckPt)

        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y

        Dim NeckPt As New Point2d
        NeckPt.X = FNeckPt.X + 0.6875 + udtSetting.FNeckWidth
        NeckPt.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
        Call AddArcBP(CfNeckPt, dpP1, NeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, NeckPt)

        Call AddLineBP(FNeckPt, NeckPt)
        ' Adding, rather than assigning, keeps the arc length computed above.
        gdFNeckLength = gdFNeckLength + LINELENGTH(FNeckPt, NeckPt)

    End Sub

    ''' <summary>
    ''' Draws the vee as one straight edge to FNeckPt. With no closure the edge starts at
    ''' (FExtension, CfNeckPt.Y), and it can get a facing band. With any other closure it starts at
    ''' CfNeckPt.
    ''' </summary>
    Friend Sub DrawVeeNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '--------------------------------------------------------------------------
        ' Routine:    DrawVeeNeckline
        ' Purpose:    Create vee neckline pattern.
        ' Date:       11/14/97
        Call GetExtensions(FExtension, BExtension)
        '
        '   Calculate center front neckline point
        Call GetCfNeckPoint(CfNeckPt)

        Select Case udtStyle.UClosure

            Case 0, 5 'no closure

                dpP0.X = FExtension 'NO FRONT EXTENSION
                dpP0.Y = CfNeckPt.Y

                ' The flared branch draws the line only; gdFNeckLength is not assigned on this
                ' path and keeps its earlier value.
                If (gbFlareCf = True) Then

                    Call AddLineBP(dpP0, FNeckPt)

                Else 'no flare cf

                    ' For the Twist style nothing is drawn on this no-closure, unflared path.
                    If (udtStyleText.UStyle <> "Twist") Then

                        ' Dart style 4 and garment type 5 get a boundary line; everything else
                        ' gets the edge through DrawMarkings.
                        If (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then
                            Call DrawMarkings(dpP0, FNeckPt)
                        Else
                            Call AddLineBP(dpP0, FNeckPt)
                        End If

                        ' Set global for use in dart calculations later
                        gdFNeckLength = LINELENGTH(dpP0, FNeckPt)

                        ' The facing is limited to the same garments that got markings above, and
                        ' only when a seam allowance exists.
                        If (udtSetting.SeamAll > 0) And (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then

                            ' The gdRAngle signs here are the reverse of DrawJeweledVeeNeckline,
                            ' because this edge is traced from center front outward rather than
                            ' toward center front.
                            Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)

                            Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)

                            dpP0.X = FExtension  'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension 'NO FRONT EXTENSION
                            dpP1.Y = 0
                            ' Int1 clips the offset line at X = FExtension, and the seam runs from
                            ' the neck-end offset P1 to it.
                            Call FindInt(P0, P1, dpP0, dpP1, Int1)
                            Call DrawHemlineSeam(P1, Int1)

                            dpP0.X = FExtension  'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y
                            Call DrawCF(dpP0, Int1)

                            ' The band corner is closed at the neck end, with the roles of P0 and
                            ' P1 swapped relative to the jeweled vee. Each call uses the point
                            ' just computed.
                            Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            Call DrawHemlineSeam(P0, P1)

                        End If
                    End If
                End If

            Case Else

                Call AddLineBP(CfNeckPt, FNeckPt)
                ' Set global for use in dart calculations later
                gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)

        End Select

    End Sub

    ''' <summary>
    ''' Works like DrawVeeNeckline, but the edge is an arc whose middle point is offset (-0.25 +
    ''' FNeckWidth, 0.25 + FNeckHeight) from its start; a start of (0, 10) with zero settings gives
    ''' (-0.25, 10.25). With no closure the arc starts at (FExtension, CfNeckPt.Y), and with a
    ''' closure it starts at CfNeckPt.
    ''' </summary>
    Friend Sub DrawCurvedVeeNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '--------------------------------------------------------------------------
        ' Routine:    DrawCurvedVeeNeckline
        ' Purpose:    Create curved vee neckline pattern.
        ' Date:       11/14/97
        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        Select Case udtStyle.UClosure

            Case 0, 5 'no closure

                dpP0.X = FExtension    'NO FRONT EXTENSION
                dpP0.Y = CfNeckPt.Y

                ' A flared center front gets a boundary arc only, and gdFNeckLength is not
                ' assigned.
                If (gbFlareCf = True) Then

                    dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                    dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                    Call AddArcBP(dpP0, dpP1, FNeckPt)

                Else 'no flare cf

                    dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                    dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                    ' Dart style 4 or garment type 5 gets a boundary arc with no facing and no
                    ' length update. Other garments get markings, the stored length, and possibly
                    ' the facing.
                    If (udtStyle.FDarts = 4) Or (giGarmentType = 5) Then
                        Call AddArcBP(dpP0, dpP1, FNeckPt)
                    Else
                        Call DrawArcMarkings(dpP0, dpP1, FNeckPt)

                        ' Set global for use in dart calculations later
                        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

                        If (udtSetting.SeamAll > 0) And (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then

                            ' dpP1 is set again to the same middle point, because the arc lookups
                            ' below need it.
                            dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                            dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                            ' P2 and P3 lie 3 and 3 - SeamAll along the arc from its start; a
                            ' 0.625 seam gives 3 and 2.375. P2 is then moved SeamAll off the chord
                            ' P2-P3 by gdRAngle to serve as the middle point of the curved seam.
                            Call LocatePtArc(dpP0, dpP1, FNeckPt, 3, P2)
                            Call LocatePtArc(dpP0, dpP1, FNeckPt, 3 - udtSetting.SeamAll, P3)
                            Call LinePt(P2, P3, udtSetting.SeamAll, gdRAngle, P2)

                            Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)

                            Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)

                            ' The seam curve ends SeamAll above the extension neck point, on X =
                            ' FExtension, instead of at a computed intersection as in the straight
                            ' vee.
                            Int1.X = FExtension 'NO FRONT EXTENSION
                            Int1.Y = CfNeckPt.Y + udtSetting.SeamAll

                            Call DrawHemlineSeamCurve(P1, P2, Int1)

                            dpP0.X = FExtension  'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y

                            Call DrawCF(dpP0, Int1)

                            ' The band corner is closed at the neck end with the same four
                            ' dependent steps as DrawVeeNeckline.
                            Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            Call DrawHemlineSeam(P0, P1)

                        End If
                    End If
                End If

            Case Else

                dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + 0.25 + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                ' Set global for use in dart calculations later
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)

                Select Case udtStyle.UClosure
                    ' Only single-breasted closures 1 and 2 get the level line out to FExtension;
                    ' other closures stop at center front.
                    Case 1, 2 'single breasted closures
                        dpP1.X = FExtension  'NO FRONT EXTENSION
                        dpP1.Y = CfNeckPt.Y
                        Call AddLineBP(CfNeckPt, dpP1)
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Draws the sweetheart as a straight line from FNeckPt to a point FShldPt, then an arc from
    ''' FShldPt to center front whose middle point is 0.25 beyond FShldPt in X. With no closure both
    ''' pieces use hemline drawing unless dart style is 4 or garment type is 5. With a closure both
    ''' are boundary entities. gdFNeckLength is not set here.
    ''' </summary>
    Friend Sub DrawSweetHeartNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawSweetHeartNeckline
        '^
        '^ Description: This routine draws the sweetheart neckline.
        '^    NOTE: do not extend this shape at the shoulder...it messes up the lapel sewing
        '^
        '^    Date: 11/18/97
        '^

        Dim CfNeckPt As Point2d
        Dim FShldPt As Point2d
        Dim L1ands234 As Point2d
        Dim ArcCenter10A As Point2d
        Dim Radius As Point2d
        Dim ArcCenter9A As Point2d
        Dim ArcCenter3A As Point2d
        Dim ArcCenter8A As Point2d
        Dim ArcCenter8 As Point2d
        Dim ArcCenter2 As Point2d
        Dim lReturnVal As Long
        lReturnVal = -1

        Call GetCfNeckPoint(CfNeckPt)

        ' FShldPt is 0.5 from the global neck X and 1 above the center front neck depth, then
        ' moved by the settings. For example, neck X -3, Cf 16, FNeckDepth 6 and zero settings
        ' give (-2.5, 11). The local hides every other shoulder point.
        FShldPt.X = gdpFNeckPt.X + 0.5
        FShldPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1

        FShldPt.X = FShldPt.X + udtSetting.FNeckWidth
        FShldPt.Y = FShldPt.Y + BustAdj * 2 + udtSetting.FNeckHeight

        ' Draw First Line
        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            If (udtStyle.FDarts = 4) Or (giGarmentType = 5) Then
                Call AddLineBP(FNeckPt, FShldPt)
            Else
                Call DrawHemline(FNeckPt, FShldPt)
            End If
        Else
            Call AddLineBP(FNeckPt, FShldPt)
        End If
        ' A point with Y 20, handed to FindArcInt below.
        Radius.X = 0
        Radius.Y = 20

        P1.X = FShldPt.X + 0.25
        P1.Y = FShldPt.Y

        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            If (udtStyle.FDarts = 4) Or (giGarmentType = 5) Then
                Call AddArcBP(FShldPt, P1, CfNeckPt)
            Else
                Call DrawHemlineCurve(FShldPt, P1, CfNeckPt)
            End If
        Else
            Call AddArcBP(FShldPt, P1, CfNeckPt)
        End If

        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            ' The facing band is drawn only with no closure, a seam allowance, and a garment that
            ' got hemline drawing above.
            If (udtSetting.SeamAll > 0) And (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then
                ' Draw the facing band.
                Call LocatePtArc(CfNeckPt, P1, FShldPt, udtSetting.SeamAll, P0)
                Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, ArcCenter2)

                ' FShldPt and FNeckPt are overwritten with their offset copies here, so the
                ' original corner points are gone from this point on. The outline was already
                ' drawn from them above.
                Call Locate(FShldPt, FNeckPt, udtSetting.SeamAll, P0)
                Call LinePt(P0, FShldPt, udtSetting.SeamAll, gdRAngle, FShldPt)

                Call Locate(FNeckPt, FShldPt, udtSetting.SeamAll, P1)
                Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, FNeckPt)

                ' P1 is rebuilt from the offset FShldPt with the same 0.25 rule the outline used.
                P1.X = FShldPt.X + 0.25
                P1.Y = FShldPt.Y

                ' ArcCenter2 is passed both as an input and as the output, so the seam curve and
                ' the center front drawn next use whatever FindArcInt writes into it.
                Call FindArcInt(Radius, CfNeckPt, ArcCenter2, P1, FShldPt, Int1, ArcCenter2, lReturnVal)
                Call DrawHemlineSeam(FNeckPt, FShldPt)
                Call DrawHemlineSeamCurve(FShldPt, P1, ArcCenter2)
                Call DrawCF(CfNeckPt, ArcCenter2)

                ' The corner at the neck end is closed with dependent steps; each one reads the
                ' point the previous one set.
                Call Locate(FNeckPt, FShldPt, -udtSetting.SeamAll, P0)
                Call DrawHemlineSeam(FNeckPt, P0)
                Call LinePt(FNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                Call Locate(P0, P1, udtSetting.SeamAll, P1)
                Call DrawHemlineSeam(P0, P1)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Draws two straight lines meeting at a corner that is 1 from the global neck X at center
    ''' front neck height, moved by the settings: one from FNeckPt to the corner, and one from (0,
    ''' CfNeckPt.Y) to the corner. Only the first leg is stored. For example, FNeckPt (-3, 15) and
    ''' CfNeckPt.Y 10 give a corner at (-2, 10) and a length of about 5.10.
    ''' </summary>
    Friend Sub DrawSquareNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawSquareNeckline
        '^
        '^ Description: This routine draws the square neckline.
        '^
        '^    Date: 11/14/97
        '^
        Call GetCfNeckPoint(CfNeckPt)

        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddLineBP(FNeckPt, dpP1)
        gdFNeckLength = LINELENGTH(FNeckPt, dpP1)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddLineBP(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Draws a shallow arc from dpP0 at (-1 + FNeckWidth, Cf + 0.5 + FNeckHeight) out to
    ''' gdpFNeckPt, with its middle point 0.25 further out. It then draws a straight edge from dpP0
    ''' to center front. The no-closure and facing logic repeats DrawJeweledVeeNeckline, with dpP0
    ''' 0.5 above Cf instead of below. No length is stored.
    ''' </summary>
    Friend Sub DrawVeeBoatNeckline(ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawVeeBoatNeckline
        '^
        '^ Description: This routine draws the boat neckline with a vee at center front.
        '^
        '^    Date: 01/01/07
        '^
        Dim Radius As Double

        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        dpP0.X = -1 + udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight

        dpP1.X = -1.25 + udtSetting.FNeckWidth
        dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
        Call AddArcBP(dpP0, dpP1, gdpFNeckPt)

        Select Case udtStyle.UClosure

            Case 0, 5 'no closure  'Should flare and darts be allowed on shirt or jewelry

                If (giGarmentType = 5) Or (udtStyle.FDarts = 4) Then
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                    Call AddLineBP(dpP0, CfNeckPt)
                Else

                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                    If (gbFlareCf = True) Then
                        Call AddLineBP(dpP0, CfNeckPt)
                    Else
                        Call DrawCF(dpP0, CfNeckPt)
                        If (udtSetting.SeamAll > 0) Then
                            Call Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)

                            Call Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension  'NO FRONT EXTENSION
                            dpP1.Y = 0

                            Call FindInt(P0, P1, dpP0, dpP1, Int1)
                            Call DrawHemlineSeam(P0, Int1)

                            dpP0.X = FExtension 'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y

                            Call DrawCF(dpP0, Int1)

                            Call Locate(P0, P1, -udtSetting.SeamAll, P1)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            Call DrawHemlineSeam(P0, P1)
                        End If
                    End If
                End If
            Case Else
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)

        End Select

    End Sub

    ''' <summary>
    ''' Draws two arcs meeting at Pt1: one from Pt1 to FNeckPt, then one from center front to Pt1
    ''' with middle point (0, CfNeckPt.Y + 0.25), and stores their summed length. Pt1 is 0.75 from
    ''' the global neck X and halfway in height between FNeckPt and center front; FNeckPt.Y 15 and
    ''' CfNeckPt.Y 10 give 12.5 before FNeckHeight.
    ''' </summary>
    Friend Sub DrawTajNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawTajNeckline
        '^
        '^ Description: This routine draws the Taj neckline.
        '^    NOTE: do not extend the Taj shape to start at the shoulder...
        '^    it messes up the lapel sewing.
        '^
        '^    Date: 0/0/07
        '^
        Dim CfNeckPt As Point2d
        Dim Pt1 As Point2d
        Dim ArcCenter As Point2d
        Dim ArcCenter1 As Point2d
        Dim ArcCenter2 As Point2d
        Dim ArcCenter3 As Point2d
        Dim ArcCenter4 As Point2d
        Dim RDs As Point2d
        Dim lReturnVal As Long

        lReturnVal = -1

        ' calculate center front neckline point
        Call GetCfNeckPoint(CfNeckPt)

        RDs.X = 0
        RDs.Y = 20

        Pt1.X = gdpFNeckPt.X + 0.75 + udtSetting.FNeckWidth
        Pt1.Y = FNeckPt.Y - (FNeckPt.Y - CfNeckPt.Y) / 2 + udtSetting.FNeckHeight

        dpP1.X = gdpFNeckPt.X + 0.5
        dpP1.Y = Pt1.Y + 0.25
        Call AddArcBP(Pt1, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(Pt1, dpP1, FNeckPt)

        P1.X = 0
        P1.Y = CfNeckPt.Y + 0.25
        ' With no closure the lower arc uses hemline drawing except for garment type 5. Unlike the
        ' other shapes, dart style 4 does not change this.
        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            If (giGarmentType = 5) Then
                Call AddArcBP(CfNeckPt, P1, Pt1)
            Else
                Call DrawHemlineCurve(CfNeckPt, P1, Pt1)
            End If
        Else
            Call AddArcBP(CfNeckPt, P1, Pt1)
        End If
        gdFNeckLength = gdFNeckLength + LENGTHOFARC(CfNeckPt, P1, Pt1)

        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            ' The facing is built only when there is a seam allowance and the garment type is not
            ' 5.
            If (udtSetting.SeamAll > 0) And (giGarmentType <> 5) Then
                ' Draw the facing band.
                Call LocatePtArc(CfNeckPt, P1, Pt1, udtSetting.SeamAll, P0)
                ' ArcCenter1 starts as the offset near center front and ArcCenter2 as the offset
                ' near Pt1. P1 is rebuilt as an offset point, and ArcCenter1 is passed to
                ' FindArcInt as both input and output.
                Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, ArcCenter1)

                Call LocatePtArc(Pt1, P1, CfNeckPt, udtSetting.SeamAll, P0)
                Call LinePt(Pt1, P0, udtSetting.SeamAll, gdRAngle, ArcCenter2)
                Call LocatePtArc(CfNeckPt, P1, Pt1, udtSetting.SeamAll, P0)
                Call LinePt(P0, CfNeckPt, udtSetting.SeamAll, gdRAngle, P1)

                Call FindArcInt(RDs, CfNeckPt, ArcCenter1, P1, Pt1, Int1, ArcCenter1, lReturnVal)

                ' Int1 is taken SeamAll along the arc through ArcCenter2, ArcCenter1 and P1, and
                ' becomes the middle point of the seam curve.
                Call LocatePtArc(ArcCenter2, ArcCenter1, P1, udtSetting.SeamAll, Int1)

                Call DrawHemlineSeamCurve(ArcCenter2, Int1, ArcCenter1)
                Call DrawCF(CfNeckPt, ArcCenter1)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws one arc from the caller's CfNeckPt to gdpFNeckPt with middle point (-0.25 +
    ''' FNeckWidth, CfNeckPt.Y + FNeckHeight). It stores no length and does not call GetCfNeckPoint.
    ''' </summary>
    Friend Sub DrawBoatNeckline(ByVal FUDartPoint As Point2d, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawBoatNeckline
        '^
        '^ Description: This routine draws the Boat neckline.
        '^
        '^    Date: 0/0/07
        '^

        dpP1.X = -0.25 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)


    End Sub

    ''' <summary>
    ''' Draws an opening below a short button band. The pieces are an arc from (0, Cf - 0.5) to
    ''' FNeckPt, the band edge down center front to Cf - (ButtonWidth + 1), a slanted line to (-3,
    ''' CfNeckPt.Y), a level line back to CfNeckPt, and then the button extension. Only the arc
    ''' length is stored.
    ''' </summary>
    Friend Sub DrawTriangleNeckline(ByVal FrontFinLength As Double, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawTriangleNeckline
        '^
        '^ Description: This routine draws the triangle neckline.
        '^
        '^    Date: 11/17/97 Changed neckpt back to bustdepth 7/29/02
        '^
        Call GetCfNeckPoint(CfNeckPt)
        ' Clamps the lower point, which is the module field later passed to the button extension.
        ' If the neck would sit below FinLength it goes 1 above FinLength; otherwise a depth under
        ' 3 becomes Cf - 3. For example, Cf 16, FNeckDepth 8 and FinLength 9 give 8 < 9, so Y 10.
        ' FNeckDepth 2 with FinLength 5 gives Y 13.
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        Select Case udtStyle.UClosure

            ' Closures 1 and 3 draw the band edge as center front; every other closure draws a
            ' plain line.
            Case 1, 3  '2/6/08 1= triangle closure, 3=palm beach
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(CfNeckPt, dpP1)

        Call DrawTriangleNeckButtonExtension(CfNeckPt)

    End Sub

    ''' <summary>
    ''' Uses the same clamped depth, top arc and band edge as DrawTriangleNeckline. The opening
    ''' below the band is a single arc from the band bottom to CfNeckPt, with middle point (-0.25,
    ''' CfNeckPt.Y + 0.25).
    ''' </summary>
    Friend Sub DrawKeyholeNeckline(ByVal FrontFinLength As Double, ByVal FNeckPt As Point2d)

        Call GetCfNeckPoint(CfNeckPt)
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        Select Case udtStyle.UClosure

            Case 1, 3
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y + 0.25
        Call AddArcBP(dpP0, dpP1, CfNeckPt)

        Call DrawTriangleNeckButtonExtension(CfNeckPt)

    End Sub

    ''' <summary>
    ''' Uses the same clamped depth, top arc and band as the triangle. The opening is two lines
    ''' meeting at a side point X = -3 + FNeckWidth, halfway in height between the band bottom and
    ''' CfNeckPt.
    ''' </summary>
    Friend Sub DrawDiamondNeckline(ByVal FrontFinLength As Double, ByVal FNeckPt As Point2d)

        Dim Offset As Double

        Call GetCfNeckPoint(CfNeckPt)
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        Select Case udtStyle.UClosure

            Case 1, 3
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        ' Offset is half the drop from the band bottom to CfNeckPt. For example, Cf 16,
        ' ButtonWidth 0.5 and CfNeckPt.Y 10 give (14.5 - 10) / 2 = 2.25, so the side point sits at
        ' 12.25 before FNeckHeight.
        Offset = (udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1) - CfNeckPt.Y) / 2

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
        dpP1.X = -3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + Offset + udtSetting.FNeckHeight
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = -3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + Offset + udtSetting.FNeckHeight
        Call AddLineBP(CfNeckPt, dpP1)

        Call DrawTriangleNeckButtonExtension(CfNeckPt)

    End Sub

    ''' <summary>
    ''' Adds the button extension for closures 1 and 3 only; every other closure adds nothing. It
    ''' draws a level line at neck depth, a rectangle BSL wide beside the band from Cf - 0.5 down to
    ''' Cf - (ButtonWidth + 1), and a buttonhole mark made of two crossing markings.
    ''' </summary>
    Private Sub DrawTriangleNeckButtonExtension(ByVal CfNeckPt As Point2d)

        Dim Offset As Double
        Dim BSL As Double

        Offset = 0
        BSL = 0

        ' Offset is 0.25 below a 0.75 button and 0.5 from 0.75 up. BSL = ButtonWidth / 2 + Offset,
        ' so 0.5 / 2 + 0.25 = 0.5.
        If udtSetting.ButtonWidth < 0.75 Then Offset = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then Offset = 0.5
        ' BSL is set here only for closure 1. Closure 3 therefore draws the neck-depth line with
        ' BSL still 0, and only afterwards takes the full width for the rectangle.
        If udtStyle.UClosure = 1 Then
            BSL = udtSetting.ButtonWidth / 2 + Offset 'was changed from zero for testing
        End If
        Select Case udtStyle.UClosure


            Case 1, 3 ' 1 triangle closure 3=caribbean closure
                dpP1.X = BSL
                dpP1.Y = CfNeckPt.Y
                Call AddLineBP(CfNeckPt, dpP1)
                If udtStyle.UClosure = 3 Then BSL = udtSetting.ButtonWidth / 2 + Offset
                dpP0.X = BSL
                dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
                dpP1.X = BSL
                dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
                dpP1.X = BSL
                dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
                dpP1.X = BSL
                dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

                Call AddLineBP(dpP0, dpP1)

                ' Draw Buttonhole
                dpP0.X = 0.125
                ' The buttonhole sits midway between the band top Cf - 0.5 and bottom Cf -
                ' (ButtonWidth + 1), which is Cf - (ButtonWidth + 1.5) / 2; ButtonWidth 0.5 gives
                ' Cf - 1. It runs from X 0.125 to 0.125 - (ButtonWidth + 0.125), that is, to -0.5.
                dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1.5) / 2

                dpP1.X = dpP0.X - (udtSetting.ButtonWidth + 0.125)
                dpP1.Y = dpP0.Y

                Call DrawMarkings(dpP0, dpP1)

                ' A vertical tick 0.25 long, centred on the buttonhole line at X 0.125.
                dpP0.Y = dpP0.Y + 0.125
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y - 0.25

                Call DrawMarkings(dpP0, dpP1)
                '8/18/08 Triangle is 1. We use 3 (Caribbean) for Palm Beach and Oceanside
                If udtStyle.UClosure = 3 Then BSL = 0

            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Draws a staircase from FNeckPt to center front, with steps at 30% and 67% of SlopeWidth and
    ''' SlopeDepth. For example, neck point (-3, 15) and CfNeckPt.Y 12 give both as 3. The path
    ''' drops to Y 14.1, runs level to X -2.1, drops to 12.99, runs level to -0.99, drops to 12 +
    ''' FNeckHeight, then goes to (0, 12). Abs keeps SlopeWidth positive for negative neck X. No
    ''' length is stored.
    ''' </summary>
    Friend Sub DrawSteppedNeckline(ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawSteppedNeckline
        '^
        '^ Description: This routine draws the stepped neckline.
        '^
        '^    Date: 02/01/00
        '^
        Dim SlopeDepth As Double
        Dim SlopeWidth As Double

        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        SlopeDepth = gdpFNeckPt.Y - CfNeckPt.Y
        SlopeWidth = System.Math.Abs(gdpFNeckPt.X)

        dpP1.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
        Call AddLineBP(FNeckPt, dpP1)

        dpP0.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
        dpP1.X = gdpFNeckPt.X + SlopeWidth * 0.3
        dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = gdpFNeckPt.X + SlopeWidth * 0.3
        dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
        dpP1.X = gdpFNeckPt.X + SlopeWidth * 0.3
        dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = gdpFNeckPt.X + SlopeWidth * 0.3
        dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
        dpP1.X = gdpFNeckPt.X + SlopeWidth * 0.67
        dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = gdpFNeckPt.X + SlopeWidth * 0.67
        dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
        dpP1.X = gdpFNeckPt.X + SlopeWidth * 0.67
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = gdpFNeckPt.X + SlopeWidth * 0.67
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddLineBP(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Draws three pleats along the arc from (0, CfNeckPt.Y) through (-0.25, CfNeckPt.Y) to a
    ''' repositioned FNeckPt. That arc is measured but not drawn; instead AddLineBP joins center
    ''' front, each pleat's edges and centre, and finally FNeckPt. Pleats are centred at 10%, 30%
    ''' and 50% of the arc length, and the moved neck point is written back to gdpFNeckPt.
    ''' </summary>
    Friend Sub DrawPleatedNeckline(ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawPleatedNeckline
        '^
        '^ Description: This routine draws the pleated neckline.
        '^
        '^    Date: 01/01/99
        '^
        Dim PleatOffset As Double

        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        ' NeckTop comes from LinePt about FUDartPoint, using NeckBottom's own distance and
        ' gdRAngle. PleatOffset, the NeckTop-NeckBottom distance less 0.25, sets how wide each
        ' pleat is.
        NeckBottom.X = gdpFNeckPt.X + 0.6875
        NeckBottom.Y = CfNeckPt.Y + 0.8125
        LegLength = LINELENGTH(FUDartPoint, NeckBottom)
        Call LinePt(FUDartPoint, NeckBottom, LegLength, gdRAngle, NeckTop)

        PleatOffset = LINELENGTH(NeckTop, NeckBottom) - 0.25
        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
        ' FNeckPt is repositioned the same way before the arc is measured, so the pleat positions
        ' and the final segment use the moved point.
        Call LinePt(FUDartPoint, FNeckPt, LegLength, gdRAngle, FNeckPt)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        ' P0 is the pleat centre, and P1 and P2 are its edges at plus or minus PleatOffset / 6
        ' along the arc. An arc of 8 and PleatOffset 1.5 give 0.8 plus or minus 0.25, that is,
        ' 0.55 and 1.05.
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1, P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1 - (PleatOffset / 3) / 2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1 + (PleatOffset / 3) / 2, P2)

        ' Each edge gets a marking 2 long, leaving it by gdRAngle with opposite signs for the two
        ' edges. The centre line starts from P0 after P0 is moved by -0.125 along P0-P3.
        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2, P3)
        Call DrawMarkings(P2, P3)

        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)

        ' Polyline for the first pleat: center front to the near edge, into the centre, and out to
        ' the far edge.
        Call AddLineBP(dpP0, P1)
        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)

        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3, P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3 - (PleatOffset / 3) / 2, P1)
        ' P2 still holds the previous pleat's far edge here, so this joining segment must be added
        ' before P2 is recomputed for the current pleat.
        Call AddLineBP(P2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3 + (PleatOffset / 3) / 2, P2)
        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2, P3)
        Call DrawMarkings(P2, P3)

        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)

        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)

        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5, P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5 - (PleatOffset / 3) / 2, P1)
        Call AddLineBP(P2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5 + (PleatOffset / 3) / 2, P2)
        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2, P3)
        Call DrawMarkings(P2, P3)

        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)

        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)
        ' The last segment, from the final far edge to FNeckPt, completes the neckline.
        Call AddLineBP(P2, FNeckPt)

        ' Publishes the moved neck point, so code that runs afterwards sees the pleated neckline's
        ' end.
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    ''' <summary>
    ''' Draws the draped neckline. Neck and center front points are swung about ShoulderPt and then
    ''' about P1 on the shoulder line to get gdpDrapedFNeckPt. A center front point P5 is found from
    ''' FinLength, and the routine draws the bias fold, a facing FacingWidth wide with its fold
    ''' line, and the fold label.
    ''' </summary>
    Friend Sub DrawDrapedNeckline(ByVal ShoulderPt As Point2d, ByVal FinLength As Double, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawDrapedNeckline
        '^
        '^ Description: This routine draws the draped neckline.
        '^
        '^    Date: 03/01/00
        '^
        Dim P5 As Point2d
        Dim Line5100 As Double
        Dim bt As Boolean
        bt = False

        Call GetCfNeckPoint(CfNeckPt)
        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        ' FNeckPt is moved 0.5 toward ShoulderPt, and P1 is set 1.5 from the moved point on the
        ' same line.
        Call Locate(FNeckPt, ShoulderPt, 0.5, FNeckPt)
        Call Locate(FNeckPt, ShoulderPt, 1.5, P1)

        ' P2 is the center front neck point and P3 a point 1 below it.
        P2.X = 0
        P2.Y = CfNeckPt.Y
        P3.X = 0
        P3.Y = CfNeckPt.Y - 1

        dpP2.X = ShoulderPt.X + 1
        dpP2.Y = ShoulderPt.Y
        ' dAngle is the angle at ShoulderPt between P3 and a point 1 to its right. P3, P2, P1 and
        ' FNeckPt are each passed to LinePt with their own distance from ShoulderPt and this
        ' angle, and their results replace them.
        dAngle = CalcAngle(ShoulderPt, P3, dpP2)

        LegLength = LINELENGTH(ShoulderPt, P3)
        Call LinePt(ShoulderPt, P3, LegLength, dAngle, P3)
        LegLength = LINELENGTH(ShoulderPt, P2)
        Call LinePt(ShoulderPt, P2, LegLength, dAngle, P2)

        LegLength = LINELENGTH(ShoulderPt, P1)
        Call LinePt(ShoulderPt, P1, LegLength, dAngle, P1)
        LegLength = LINELENGTH(ShoulderPt, FNeckPt)
        Call LinePt(ShoulderPt, FNeckPt, LegLength, dAngle, FNeckPt)

        ' A second step about P1, using the angle between P2 and the level through P1, replaces P2
        ' and derives gdpDrapedFNeckPt from FNeckPt; FNeckPt itself stays as it was.
        dpP2.X = P1.X + 1
        dpP2.Y = P1.Y
        dAngle = CalcAngle(P1, P2, dpP2)

        LegLength = LINELENGTH(P1, P2)
        Call LinePt(P1, P2, LegLength, dAngle, P2)

        LegLength = LINELENGTH(P1, FNeckPt)
        Call LinePt(P1, FNeckPt, LegLength, dAngle, gdpDrapedFNeckPt)

        dpP0.X = gdpDrapedFNeckPt.X + 10
        dpP0.Y = gdpDrapedFNeckPt.Y
        dpP1.X = 0
        dpP1.Y = FinLength

        ' P5 is where the level through gdpDrapedFNeckPt (reference point 10 to its right) meets
        ' the line from (0, FinLength) to P2.
        Call FindInt(gdpDrapedFNeckPt, dpP0, dpP1, P2, P5)

        Call DrawCF(dpP1, P5)

        ' The handle is read immediately after DrawCF and tagged with the mirror-line data, so no
        ' drawing call may be placed between the two.
        bt = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        ' draw front marking layer
        Call DrawMarkings(gdpDrapedFNeckPt, P5)
        ' P0 is FacingWidth along the curve from gdpDrapedFNeckPt. It is then recomputed by LinePt
        ' with twice the angle it forms with a point 1 to the left of gdpDrapedFNeckPt.
        Call LocatePtArc(gdpDrapedFNeckPt, P1, ShoulderPt, udtSetting.FacingWidth, P0)

        dpP0.X = gdpDrapedFNeckPt.X - 1
        dpP0.Y = gdpDrapedFNeckPt.Y
        dAngle = CalcAngle(gdpDrapedFNeckPt, dpP0, P0)
        Call LinePt(gdpDrapedFNeckPt, P0, udtSetting.FacingWidth, -(dAngle * 2), P0)
        Call AddLineBP(gdpDrapedFNeckPt, P0)

        dpP1.X = 0
        dpP1.Y = FinLength
        ' Locate is given -FacingWidth on the P5-(0, FinLength) line, and the result is the other
        ' end of the facing fold line.
        Call Locate(P5, dpP1, -udtSetting.FacingWidth, P1)

        Call AddLineBP(P0, P1) 'cf foldline
        ' The seam tick of height SeamAll is drawn at P1 only when a seam allowance exists.
        If (udtSetting.SeamAll > 0) Then
            dpP0.X = P1.X
            dpP0.Y = P1.Y + udtSetting.SeamAll
            Call DrawMarkings(dpP0, P1) '7/9/03 (moved here 99/28/03)
        End If

        Call DrawCF(P5, P1)

        ' The label is placed at (0, 3). gsPieceName is set before DrawTextToAngle is called, and
        ' the text angle is reset to 0 afterwards so later text is not rotated.
        dpP0.X = 0
        dpP0.Y = 3
        gsPieceName = "Place on Bias Foldline"

        gActiveCAD.SetTextAngle(-1, gdRAngle)
        Call DrawTextToAngle(dpP0, gdRAngle)
        gActiveCAD.SetTextAngle(-1, 0)

    End Sub

    ''' <summary>
    ''' Draws a funnel neck. A shoulder-extension point P0 is built from the front slope, then one
    ''' arc runs from FNeckPt to P0 and another from P0 back to center front with the jewel middle
    ''' point (-0.25, CfNeckPt.Y).
    ''' </summary>
    Friend Sub DrawFunnelNeck(ByVal FNeckPt As Point2d)
        '------------------------------------------------------------------------
        ' Routine:    DrawFunnelNeck
        ' Purpose:    Creates a funnel neckline.
        ' Note:       Front.
        ' Date:       03/01/07
        Dim dShoulderLplus0Pt9 As Double
        Dim dCenterStartAtShoulder As Double
        Dim BandOffset As Double
        Dim PP0 As Point2d

        Call GetCfNeckPoint(CfNeckPt)
        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        ' The root is the leg of a right triangle with hypotenuse gdFSlope and the other leg
        ' FWidth / 2: gdFSlope 10 and FWidth 12 give 6 and sqrt(100 - 36) = 8, plus
        ' FShoulderPoint. If gdFSlope is less than FWidth / 2, Math.Sqrt returns NaN, and every
        ' point derived from it is NaN too.
        dShoulderLplus0Pt9 = udtMeas.FWidth / 2
        dCenterStartAtShoulder = Math.Sqrt(gdFSlope ^ 2 - dShoulderLplus0Pt9 ^ 2) + _
                                     udtSetting.FShoulderPoint

        Dim BackCenter As New Point2d

        BackCenter.X = -dShoulderLplus0Pt9
        BackCenter.Y = dCenterStartAtShoulder

        ' P0 is ShLth / 2 + 1.5 from BackCenter toward FNeckPt, which is 4 for ShLth 5. It is then
        ' recomputed by LinePt at its own distance from BackCenter, using the angle INCHtoRAD
        ' returns for gdpBShldPt and P0.
        Call Locate(BackCenter, FNeckPt, udtMeas.ShLth / 2 + 1.5, P0)

        dAngle = INCHtoRAD(gdpBShldPt, P0, 1)
        LegLength = LINELENGTH(BackCenter, P0)
        LinePt(BackCenter, P0, LegLength, dAngle, P0)
        ' ok at this point we have a shoulder extended seam for the funnel
        ' calculate the t shirt front neckline and curves.

        Call Locate(FNeckPt, P0, 0.25, dpP1)
        dpP1.Y = dpP1.Y - 0.1
        Call AddArcBP(FNeckPt, dpP1, P0)

        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        Call AddArcBP(P0, dpP1, CfNeckPt)

    End Sub

    ''' <summary>
    ''' Builds P0 exactly as DrawFunnelNeck does. It differs only in the second arc, which starts at
    ''' center front with its middle point Radius directly above CfNeckPt instead of 0.25 to the
    ''' side.
    ''' </summary>
    Friend Sub DrawBuiltUpNeck(ByVal FNeckPt As Point2d)
        '------------------------------------------------------------------------
        ' Routine:    DrawBuiltUpNeck
        ' Purpose:    Creates a high collar.
        ' Note:       Front.
        ' Date:       03/01/07
        Dim dShoulderLplus0Pt9 As Double
        Dim dCenterStartAtShoulder As Double
        Dim BandOffset As Double
        Dim PP0 As Point2d
        Dim Radius As Double


        Call GetCfNeckPoint(CfNeckPt)
        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth


        dShoulderLplus0Pt9 = udtMeas.FWidth / 2
        dCenterStartAtShoulder = Math.Sqrt(gdFSlope ^ 2 - dShoulderLplus0Pt9 ^ 2) + _
                                     udtSetting.FShoulderPoint

        Dim BackCenter As New Point2d
        BackCenter.X = -dShoulderLplus0Pt9
        BackCenter.Y = dCenterStartAtShoulder


        Call Locate(BackCenter, FNeckPt, udtMeas.ShLth / 2 + 1.5, P0)

        dAngle = INCHtoRAD(gdpBShldPt, P0, 1)
        LegLength = LINELENGTH(BackCenter, P0)
        LinePt(BackCenter, P0, LegLength, dAngle, P0)
        ' ok at this point we have a shoulder extended seam for the funnel
        ' calculate the t shirt front neckline and curves.

        Radius = 0.25
        Call Locate(FNeckPt, P0, Radius, dpP1)
        dpP1.Y = dpP1.Y - 0.1
        Call AddArcBP(FNeckPt, dpP1, P0)

        dpP1.X = 0
        dpP1.Y = CfNeckPt.Y + Radius
        Call AddArcBP(CfNeckPt, dpP1, P0)

    End Sub

    ''' <summary>
    ''' Draws the raglan front neckline. The shape starts at gdpFMidNeck, 1.25 along the neck arc
    ''' from gdpFNeckPt, and each shape routine receives that point as its FNeckPt. Listed codes
    ''' with empty branches, and unlisted codes, draw nothing.
    ''' </summary>
    Friend Sub DrawRaglanFrontNeckline(ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        '^
        '^ Routine: DrawRaglanFrontNeckline
        '^
        '^ Description: This routine draws the front neckline.
        '^
        '^    Date: 11/14/97
        '^

        Dim FNeckPt As Point2d
        Dim CfNeckPt As Point2d
        Dim Int1 As Point2d


        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' gdpFMidNeck is 1.25 along the jewel arc from gdpFNeckPt toward center front. It is
        ' global, so it remains set after this routine returns.
        Call LocatePtArc(gdpFNeckPt, dpP1, CfNeckPt, 1.25, gdpFMidNeck)

        Select Case udtStyle.FNeckline

            Case 1, 21, 30 'jewelry(round) 'DrawUpperArmscyeCurve
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call LocatePtArc(gdpFNeckPt, dpP1, CfNeckPt, 1.25, gdpFMidNeck)
                Call DrawJewelNeckline(gdpFMidNeck)
                ' Recomputed after the call over the full arc to gdpFNeckPt, replacing the shorter
                ' length DrawJewelNeckline stored from gdpFMidNeck.
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)

            Case 9 'vee

                ' For the three button-band shapes the mid point is taken on the arc ending at (0,
                ' Cf - 0.5), the band top, instead of the jewel arc. The stored length afterwards
                ' spans that whole arc, overriding the routine's value.
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf - 0.5
                Call LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1.25, gdpFMidNeck)
                Call DrawTriangleNeckline(FrontFinLength, gdpFMidNeck)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf - 0.5
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)

            Case 10 'u neck?

                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf - 0.5
                Call LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1.25, gdpFMidNeck)
                Call DrawKeyholeNeckline(FrontFinLength, gdpFMidNeck)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf - 0.5
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)

            Case 18 'diamond

                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf - 0.5
                Call LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1.25, gdpFMidNeck)
                Call DrawDiamondNeckline(FrontFinLength, gdpFMidNeck)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf - 0.5
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)

            Case 2 'scoop    ' DrawUpperArmscyeCurve
                ' These shapes keep whatever length their routine stores, measured from
                ' gdpFMidNeck.
                Call DrawScoopNeckline(FUDartPoint, gdpFMidNeck)

            Case 5 'sweetheart
                Call DrawSweetHeartNeckline(FUDartPoint, gdpFMidNeck)

            Case 6 'square
                Call DrawSquareNeckline(FUDartPoint, gdpFMidNeck)

            Case 16 'curved vee
                Call DrawCurvedVeeNeckline(FUDartPoint, gdpFMidNeck)
            Case 3 'vee(regular)
                Call DrawVeeNeckline(FUDartPoint, gdpFMidNeck)

            Case 11 ' " lapel...diagonal
                Call LapelNeckline(iLayerNum, LayerColor)

            Case 4 'boat  ' DrawUpperArmscyeCurve
            Case 7 'funnel neck
            Case 8 'draped neck
            Case 12 'pleated neck
            Case 13 'shawl collar
            Case 14 'band neck
            Case 15 'built up neck
            Case 17 'vee boat neck
            Case 19 'extended arm scye neck
            Case 20 ' hooded neck
        End Select

    End Sub

    ''' <summary>
    ''' Draws the front yoke neckline on layer 131. Yoke style 4 gets a boxed extension down to
    ''' YokeDepth. Other styles get the neckline shape by style code, then the center front seam and
    ''' facing chosen by closure, unless YokeSeam is 4.
    ''' </summary>
    Friend Sub DrawYokeFrontNeckline(ByVal YokeDepth As Double)
        '------------------------------------------------------------------------
        ' Routine:    DrawYokeFrontNeckline
        ' Purpose:    Plot the front neckline on the yoke front.
        ' Date:       03/01/07
        Dim CfNeckPt As Point2d
        Dim FNeckPt As Point2d
        Dim FArmscyeInt As Point2d
        Dim FrontPt As Point2d
        Dim Pt1 As Point2d


        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Call GetCfNeckPoint(CfNeckPt)       'Center froont neck point.
        Call GetExtensions(FExtension, BExtension)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' If YokeDepth exceeds CfNeckPt.Y the neck point moves 0.5 above it; YokeDepth 12 and
        ' CfNeckPt.Y 10 give 12.5. Only this local is raised. The shape routines below fetch their
        ' own center front point, while the closure routines receive this one.
        If YokeDepth > CfNeckPt.Y Then CfNeckPt.Y = YokeDepth + 0.5

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        ' Pt1 is center front at yoke depth, and gdFinCFLength is its distance to the possibly
        ' raised neck point; in the example above that is 0.5.
        Pt1.X = 0
        Pt1.Y = YokeDepth

        'Global for use in unisexfront
        gdFinCFLength = LINELENGTH(CfNeckPt, Pt1)
        ' Yoke front neckline.

        Select Case udtStyle.YokeStyle
            Case 4
                ' The value from GetExtensions is replaced by 8 for this style. The neck arc,
                ' center front, and a rectangle at X 8 from neck height down to YokeDepth are
                ' drawn.
                If udtStyle.YokeStyle = 4 Then FExtension = 8
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)

                Call DrawCF(Pt1, CfNeckPt)
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y

                Call AddLineBP(CfNeckPt, dpP1)

                dpP0.X = FExtension
                dpP0.Y = YokeDepth
                Call AddLineBP(dpP0, Pt1)

                dpP0.X = FExtension
                dpP0.Y = CfNeckPt.Y
                dpP1.X = FExtension
                dpP1.Y = YokeDepth
                Call AddLineBP(dpP0, dpP1)

            Case Else
                ' Unlisted codes and the funnel (7) draw no neckline on the yoke.
                Select Case udtStyle.FNeckline
                    Case 1, 21 'round but jewelry for now
                        Call DrawJewelNeckline(FNeckPt)
                    Case 28 'jeweled victorian
                        Call DrawJeweledVeeNeckline(FUDartPoint, FNeckPt)
                    Case 16 'curved vee
                        Call DrawCurvedVeeNeckline(FUDartPoint, FNeckPt)
                    Case 3 'vee(regular)
                        Call DrawVeeNeckline(FUDartPoint, FNeckPt)
                    Case 17 'vee boat neck
                        Call DrawVeeBoatNeckline(FNeckPt)
                    Case 5 'sweetheart
                        Call DrawSweetHeartNeckline(FUDartPoint, FNeckPt)
                    Case 2 'scoop
                        Call DrawScoopNeckline(FUDartPoint, FNeckPt) '    DrawUpperArmscyeCurve
                    Case 7 'funnel  (note the funnel neckline piece is not properly scaled for this use.)
                        ' ignore this style...we have decided not to allow the funnel as a yoke neckline option.
                    Case 4 'boat (note the boat neckline piece is not properly scaled for this use.)
                        Call DrawBoatNeckline(FUDartPoint, CfNeckPt, FNeckPt)
                    Case 6 'square
                        Call DrawSquareNeckline(FUDartPoint, FNeckPt)
                End Select

                If udtStyle.YokeSeam = 4 Then
                    ' No center front seam
                Else

                    ' Center Front Seam and Facing
                    Select Case udtStyle.UClosure
                        ' Each closure routine receives the extension, the local center front
                        ' point, the neck point, Pt1 at yoke depth, SeamAll and the yoke layer and
                        ' colour.
                        Case 8 'button placket
                            Call DrawButtonPlacketClosure(FExtension, CfNeckPt, FNeckPt, Pt1, udtSetting.SeamAll, 131, colYFront)
                        Case 1, 2, 7, 11, 12 'triangle, single breasted, sss, jump allowance.
                            Call DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, Pt1, udtSetting.SeamAll, 131, colYFront)
                        Case 3, 17 ' Full zipper
                            Call DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, Pt1, udtSetting.SeamAll, 131, colYFront)
                        Case 0, 5 ' No closure
                            Call DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, Pt1, udtSetting.SeamAll, 131, colYFront)
                            ' With no closure, seam ticks SeamAll long rise from the neck end and
                            ' drop from the yoke end of center front.
                            If udtSetting.SeamAll > 0 Then
                                dpP1.X = CfNeckPt.X
                                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                Call DrawHemlineSeam(CfNeckPt, dpP1)
                                dpP1.X = Pt1.X
                                dpP1.Y = Pt1.Y - udtSetting.SeamAll
                                Call DrawHemlineSeam(Pt1, dpP1)
                            End If
                    End Select
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Draws the shirt front's center front with DrawAlternateCenterFront on layer 100, then only
    ''' the round, jeweled vee or scoop neckline; other codes add no neckline. FUDartPoint here is
    ''' the module field, so it holds whatever a routine of this module last stored in it.
    ''' </summary>
    Friend Sub DrawShirtYokeFrontNeckline(ByVal FNeckPt As Point2d, ByVal FinLength As Double)
        '------------------------------------------------------------------------
        ' Routine:    DrawShirtYokeFrontNeckline
        ' Purpose:    Plot the shirt front neckline on the shirt yoke front.
        ' Date:       03/01/07

        Dim CfNeckPt As Point2d

        'New CenterFront with no FNeckDepth in shirt....................
        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        ' CfNeckPt is set to (0, Cf - FNeckDepth) first and then handed to GetCfNeckPoint. The
        ' shape routines below fetch their own center front point.
        Call GetCfNeckPoint(CfNeckPt)
        '...............................................................

        Call GetExtensions(FExtension, BExtension) 'SUBSTITUTE EXTENSION ROUTINE?BC

        ' Yoke front neckline.

        Call DrawAlternateCenterFront(CfNeckPt, FinLength, FExtension, udtSetting.SeamAll, 100, colUFront)

        ' Neckline for jewelry, scoop, vee, sweetheart styles
        Select Case udtStyle.FNeckline
            Case 1, 21 'round
                Call DrawJewelNeckline(FNeckPt)

            Case 28 'jeweled victorian
                Call DrawJeweledVeeNeckline(FUDartPoint, FNeckPt)

            Case 2 'scoop
                Call DrawScoopNeckline(FUDartPoint, FNeckPt) '    DrawUpperArmscyeCurve

        End Select

    End Sub
    ''' <summary>
    ''' Draws the right front as a mirror of the left. Neck, shoulder and dart X values are negated,
    ''' and every sideways offset changes sign; the scoop corner is FNeckPt.X - 0.6875 - FNeckWidth,
    ''' so neck X -3 with zero width gives 3 - 0.6875 = 2.3125. It draws on layer 100, and the codes
    ''' with empty branches draw nothing.
    ''' </summary>
    Friend Sub DrawRightFrontNeckline(ByVal FrontFinLength As Double)   '10/12/2011
        '^
        '^ Routine: DrawRightFrontNeckline
        '^
        '^ Description: This routine draws the right side of the front neckline with the LF
        '^ extending as a wrap-around bodice extension (center front is at the Left.
        '^ Based on DrawLFrontNeckline, it is mainly used for Settings.
        '^
        '^    Date: 10/12/11
        '^
        Dim FUDartPoint As Point2d
        Dim FNeckPt As Point2d
        Dim FArmscyeInt As Point2d
        Dim FrontPt As Point2d
        Dim FShldPt As Point2d
        Dim CfNeckPt As Point2d
        Dim ArmscyePt As Point2d
        Dim FArmscyeX1 As Double
        Dim FArmscyeY1 As Double


        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        FNeckPt.X = -gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        FShldPt.X = -gdpFShldPt.X
        FShldPt.Y = gdpFShldPt.Y

        ' Draw front neckline.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        Select Case udtStyle.FNeckline

            Case 1, 21 'round, jewelry
                dpP1.X = 0.25 ' adjustment for Settings: 1st numeric offset
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)

            Case 23 ' extended shoulder...

                FShldPt.X = -gdpFShldPt.X
                FShldPt.Y = gdpFShldPt.Y

                dpP1.X = 0.25 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FShldPt)

            Case 17 'vee boat neck
                dpP0.X = 1 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                dpP1.X = 1.25 - udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, FNeckPt)
                dpP0.X = 1 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)

            Case 19 'extended arm scye neck
                dpP0.X = 2 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                dpP1.X = 2.25 - udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, FNeckPt)
                dpP0.X = 2 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + udtSetting.FNeckHeight
                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(dpP0, dpP1, CfNeckPt)

            Case 22 ' extended armscye shulder
                Call CalcFrontUpperArmscyeInt(CfNeckPt.Y)
                Call AddLineBP(CfNeckPt, gdpFArmscyeInt)

            Case 3 'Vee neck
                Call AddLineBP(CfNeckPt, FNeckPt)
                gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)

            Case 2 'scoop
                dpP1.X = 0.25 ' adjustment for Settings: 1st numeric offset
                dpP1.Y = CfNeckPt.Y    'point for center FRONT(bodice extension)

                dpP2.X = FNeckPt.X - 0.6875 - udtSetting.FNeckWidth
                dpP2.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, dpP2)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, dpP2)

                dpP1.X = FNeckPt.X - 0.6875 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
                Call AddLineBP(FNeckPt, dpP1)
                gdFNeckLength = gdFNeckLength + LINELENGTH(FNeckPt, dpP1)

            Case 4 'boat  ' DrawUpperArmscyeCurve

                dpP1.X = 0.25 ' adjustment for Settings: 1st numeric offset
                dpP1.Y = CfNeckPt.Y

                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)

            Case 5 'sweetheart(LF for Settings) ..... calculating the points as if on the left front for ease in placing the bodice extension.
                ' ArmscyePt is 0.5 from the mirrored neck point toward center front and 1 above
                ' the neck depth. The straight line ends at its width- and height-adjusted copy,
                ' and the arc to center front takes its middle point 0.25 further toward center
                ' front from ArmscyePt.
                ArmscyePt.X = FNeckPt.X - 0.5
                ArmscyePt.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1

                dpP1.X = ArmscyePt.X - udtSetting.FNeckWidth
                dpP1.Y = ArmscyePt.Y + udtSetting.FNeckHeight
                Call AddLineBP(FNeckPt, dpP1)
                dpP0.X = (ArmscyePt.X - udtSetting.FNeckWidth)
                dpP0.Y = ArmscyePt.Y + udtSetting.FNeckHeight
                dpP1.X = (ArmscyePt.X - 0.25)
                dpP1.Y = ArmscyePt.Y
                Call AddArcBP(dpP0, dpP1, CfNeckPt)


            Case 6 'square
                dpP1.X = FNeckPt.X - 1 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(FNeckPt, dpP1)
                gdFNeckLength = LINELENGTH(FNeckPt, dpP1)

                dpP0.X = FNeckPt.X - 1 - udtSetting.FNeckWidth
                dpP0.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)

            Case 26 'stepped neck

                Dim SlopeDepth As Double
                Dim SlopeWidth As Double

                ' Depth and width come from the unmirrored global point, with Abs keeping the
                ' width positive. Subtracting fractions of it from the mirrored FNeckPt.X
                ' therefore steps toward center front.
                SlopeDepth = gdpFNeckPt.Y - CfNeckPt.Y
                SlopeWidth = System.Math.Abs(gdpFNeckPt.X)

                dpP1.X = FNeckPt.X - udtSetting.FNeckWidth
                dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
                Call AddLineBP(FNeckPt, dpP1)

                dpP0.X = FNeckPt.X - udtSetting.FNeckWidth
                dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
                dpP1.X = FNeckPt.X - SlopeWidth * 0.3
                dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FNeckPt.X - SlopeWidth * 0.3
                dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.3
                dpP1.X = FNeckPt.X - SlopeWidth * 0.3
                dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FNeckPt.X - SlopeWidth * 0.3
                dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
                dpP1.X = FNeckPt.X - SlopeWidth * 0.67
                dpP1.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FNeckPt.X - SlopeWidth * 0.67
                dpP0.Y = gdpFNeckPt.Y - SlopeDepth * 0.67
                dpP1.X = FNeckPt.X - SlopeWidth * 0.67
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y
                dpP1.X = FNeckPt.X - SlopeWidth * 0.67
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, dpP1)

            Case 9 'triangle
            Case 10 'key hole
            Case 25 'funnel (2-pc neck)
            Case 24 'pleated neck
            Case 11 ' ' lapel
            Case 12 'shawl
            Case 13 'herringbone
            Case 14 'band
            Case 15 'built up
            Case 16 'curved vee
            Case 18 'diamond
            Case 20 'chinese hood

        End Select
    End Sub

    ''' <summary>
    ''' Draws a center front box pleat from neck to hem. It places gdpCfPleatAtNeck half a pleat
    ''' width from center front, joins it to the neck when there is no yoke, draws the pleat line
    ''' down to hem level and, with a seam allowance, adds seam lines at the neck and the hem.
    ''' </summary>
    Friend Sub DrawCenterFrontBoxPleat(ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d, ByVal HemAllowance As Double)
        '------------------------------------------------------------------------
        ' Routine:    DrawCenterFrontBoxPleat
        ' Purpose:    Draw a center front box pleat for the A-line COSTUME SKIRT
        '             from neck to hem with seam lines.
        ' Note:       Global parameters modified: gdpCfPleatAtNeck.X and gdpCfPleatAtNeck.Y
        ' Date:       03/01/07
        Dim dFrontPleat10Cf0Pt25 As Double
        Dim dFrontPleat8Cf0Pt625 As Double
        Dim Pt1 As Point2d


        ' H2  ' CenterBackOffset, Hem for neck down was calculated w/o SA
        ' Settings DF Program. Place a pleat turn at the neckline , a 1/2 pleat width.
        Select Case udtStyle.FNeckline
            Case 1, 21 'jewelry (round)
                ' For PleatWidth 3 the pleat top is at X 1.5. A round neck without a yoke also
                ' moves it up 0.25 + PleatWidth / 3, that is, to CfNeckPt.Y + 1.25. With a yoke,
                ' or for any other neck, it stays at neck height.
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                If udtStyle.FYoke Then gdpCfPleatAtNeck.Y = CfNeckPt.Y
                If (udtStyle.FYoke = False) Then gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.25 + udtSetting.PleatWidth / 3 '7/30/08 vert dist. from CF to pleat area

            Case Else
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                gdpCfPleatAtNeck.Y = CfNeckPt.Y                                              ' 4/20/01
        End Select
        If udtStyle.FYoke = False Then
            ' Without a yoke, the neck is joined to the pleat top by an arc with middle point
            ' (0.25, CfNeckPt.Y) for round necks, and by a straight marking otherwise.
            Select Case udtStyle.FNeckline
                Case 1, 21 'jewelry (round)

                    dpP1.X = 0.25
                    dpP1.Y = CfNeckPt.Y
                    Call DrawArcMarkings(CfNeckPt, dpP1, gdpCfPleatAtNeck)
                Case Else
                    Call DrawMarkings(CfNeckPt, gdpCfPleatAtNeck)
            End Select
        End If


        ' draw seam at pleat hem, calculate pleat hem center line
        dpP1.X = gdpCfPleatAtNeck.X
        ' The pleat line runs from the pleat top straight down to the hem's Y at X = PleatWidth /
        ' 2.
        dpP1.Y = CfHem.Y
        Call DrawHemline(gdpCfPleatAtNeck, dpP1)

        ' draw seam allowance lines for skirt front
        If udtSetting.SeamAll > 0 Then

            ' first, draw the seam allowance line at the center front neckline
            If (udtStyle.FYoke = True) Then
                dpP0.X = CfNeckPt.X
                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                dpP1.X = gdpCfPleatAtNeck.X
                dpP1.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                Call DrawMarkings(dpP0, dpP1)

                dpP0.X = gdpCfPleatAtNeck.X
                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                Call DrawMarkings(dpP0, gdpCfPleatAtNeck)
            Else
                Select Case udtStyle.FNeckline
                    Case 1, 21 'jewelry (round)
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = CfNeckPt.X + 0.25
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawArcMarkings(gdpCfPleatAtNeck, dpP1, dpP0)
                    Case Else
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = gdpCfPleatAtNeck.X
                        dpP1.Y = (CfNeckPt.Y) + udtSetting.SeamAll
                        Call DrawMarkings(dpP0, dpP1)

                        dpP0.X = gdpCfPleatAtNeck.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawMarkings(dpP0, gdpCfPleatAtNeck)
                End Select
            End If


            ' HemShape 1 uses HemAllowance for the hem seam depth, and every other shape uses
            ' SeamAll. Both draw a level seam from center front to the pleat line and a vertical
            ' one up the pleat line from the hem.
            Select Case udtStyle.HemShape

                Case 1 ' allow extra depth for hem facing(Best)

                    ' draw the seam allowance line at the hem
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    ' draw the seam allowance line at the hem for pleat.
                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance 'changing this from (-) to (:) changes the points in the table.
                    Call DrawHemlineSeam(dpP0, dpP1)


                Case Else

                    ' draw the seam allowance line at the hem
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - udtSetting.SeamAll
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(dpP0, dpP1)

                    ' draw the seam allowance line at the hem for pleat overlap
                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

    End Sub

End Module
