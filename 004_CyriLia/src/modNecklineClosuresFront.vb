''' <summary>
''' Draws the centre-front edge of a front pattern piece into the active CAD drawing, choosing the
''' construction from the garment type, the closure code udtStyle.UClosure and the neckline code
''' udtStyle.FNeckline. DrawCenterFront and DrawAlternateCenterFront work out a neck point and a hem
''' point, then pass them to one closure routine. That routine adds lines, markings, text and
''' hem-seam lines at X offsets built from FExtension, SeamAll and ButtonWidth. Every routine sets
''' the layer and colour on gActiveCAD before drawing, and all of them share the module scratch
''' points dpP0 and dpP1.
''' </summary>
Module modNecklineClosuresFront
    ''' <summary>
    ''' Scratch point shared by every routine in the module. Each use first sets both X and Y, so
    ''' nothing depends on a value left over from an earlier call.
    ''' </summary>
    Private dpP0 As Point2d = Nothing
    Private dpP1 As Point2d = Nothing
    Private dpP2 As Point2d = Nothing
    Private dpMidDart As Point2d = Nothing
    ''' <summary>
    ''' Receives the Boolean result of gActiveCAD.Last in the bra branch of DrawCenterFront.
    ''' </summary>
    Private bReturnVal As Boolean = Nothing
    Private P1 As Point2d = Nothing
    Private P0 As Point2d = Nothing
    Private FUDartPoint As Point2d = Nothing
    Private CenterTop As Point2d = Nothing
    Private CenterBottom As Point2d = Nothing
    Private DartPt As Point2d = Nothing

    ''' <summary>
    ''' Main entry for the front centre edge. It resolves the neck point and builds a hem point at
    ''' (0, FinLength). Bras are handled here and return at once. Other garments are sent to a
    ''' closure routine chosen by UClosure, and the optional box pleat is drawn last.
    ''' </summary>
    Friend Sub DrawCenterFront(ByVal SideDartAngle As Double, ByVal BustAdj As Double, ByVal FinLength As Double, ByVal FExtension As Double,
    ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)
        Dim dpWaistFrontPt As New Point2d
        Dim dAngle As Double = 0
        Dim dpCfNeckPt As New Point2d
        Dim dpFNeckPt As New Point2d

        gActiveCAD.SetLayer(-1&, iLayerNum)
        gActiveCAD.SetColor(-1&, LayerColor)
        ' GetCfNeckPoint fills the local copy here, so the overrides below never alter a shared
        ' global point.
        GetCfNeckPoint(dpCfNeckPt)

        ' For these neckline codes the neck end of the centre front is moved to a copy of
        ' gdpCfWaistPt, which replaces the neck point from GetCfNeckPoint.
        Select Case udtStyle.FNeckline
            Case 35, 36, 37, 38, 39, 40, 42, 45 'V, Inverted V, Heart, Square, Scoop, Dipped, Sweetheart, Plunging
                dpCfNeckPt.X = gdpCfWaistPt.X
                dpCfNeckPt.Y = gdpCfWaistPt.Y
        End Select

        ' Copied field by field so that the callees get their own point rather than gdpFNeckPt
        ' itself.
        dpFNeckPt.X = gdpFNeckPt.X
        dpFNeckPt.Y = gdpFNeckPt.Y

        ' The hem end of the centre front always starts at X = 0 and Y = FinLength. Only
        ' DrawAlternateCenterFront builds a different hem point.
        dpWaistFrontPt.X = 0
        dpWaistFrontPt.Y = FinLength

        Select Case giGarmentType
            Case 10 ' Bra
                ' For a backless bra (closure 6) the edge is one plain line from neck to hem. Any
                ' other bra closure gets a DrawCF segment whose ends are each moved by SeamAll
                ' along Y, and that segment is then tagged with mirror-line data.
                If udtStyle.BraClosure = 6 Then     'Backless
                    dpP0.X = 0
                    dpP0.Y = FinLength
                    AddLineBP(dpCfNeckPt, dpP0)
                Else
                    dpP0.X = 0
                    dpP0.Y = FinLength - udtSetting.SeamAll
                    dpP1.X = 0
                    dpP1.Y = dpCfNeckPt.Y + udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                    ' gActiveCAD.Last stores the handle of the entity just drawn in glEHandle0,
                    ' and SetMirrorLineXData then uses that handle. The order matters: another
                    ' drawing call placed in between would tag the wrong entity.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                End If

                ' Leaving here skips both the closure dispatch and the box pleat, so bras never
                ' get a CF box pleat.
                Exit Sub
            Case Else
        End Select

        Select Case udtStyle.UClosure
            Case 0      'No Closure
                ' With no closure, only the listed necklines use DrawFrontNoClosure. Every other
                ' neckline falls through to the zipper routine, which draws a plain CF line.
                Select Case udtStyle.FNeckline
                    Case 10, 11, 12, 33     'Boat, Sweetheart, Elongated Sweetheart, Jewel
                        DrawFrontNoClosure(FExtension, dpCfNeckPt, dpFNeckPt, dpWaistFrontPt, SideDartAngle, iLayerNum, LayerColor)
                    Case Else
                        DrawFrontZipperClosure(FExtension, dpCfNeckPt, dpFNeckPt, dpWaistFrontPt, HemAllowance, SideDartAngle, iLayerNum, LayerColor)
                End Select
            Case 1, 20  'Single Breasted Full Front, Single Breasted Brief Front
                DrawSingleBreastedClosure(FExtension, dpCfNeckPt, dpFNeckPt, dpWaistFrontPt, HemAllowance, iLayerNum, LayerColor)
            Case 2, 6, 7 'Zipper Only, Open Toe, Full Front
                DrawFrontZipperClosure(FExtension, dpCfNeckPt, dpFNeckPt, dpWaistFrontPt, HemAllowance, SideDartAngle, iLayerNum, LayerColor)
            Case 21     'Button Placket Closure
                DrawButtonPlacketClosure(FExtension, dpCfNeckPt, dpFNeckPt, dpWaistFrontPt, HemAllowance, iLayerNum, LayerColor)
            Case 22     'Hidden Placket Closure
                DrawHiddenPlacketClosure(FExtension, dpCfNeckPt, dpFNeckPt, dpWaistFrontPt, HemAllowance, iLayerNum, LayerColor)
            ' Closure codes 3, 4 and 5 draw no centre-front edge here, but the box-pleat check
            ' below still runs for them.
            Case 3      'Wrap
            Case 4      'Frog
            Case 5      'Zipper
        End Select

        ' This runs after every non-bra path. An Exit Sub inside a closure routine returns only
        ' from that routine, so it does not stop this step.
        If udtStyle.CFBoxPleat = True Then DrawCenterFrontBoxPleat(FinLength, HemAllowance)

    End Sub

    ''' <summary>
    ''' Draws a button placket that folds over twice. The CF line is at X = 0, a fold marking is at
    ''' FExtension, and the outer edge is at 3 × FExtension. With FExtension = 1 the fold is at X =
    ''' 1 and the neck and hem edges run from X = 0 to X = 3. It also records gdFinCFLength and
    ''' gdStartButton.
    ''' </summary>
    Friend Sub DrawButtonPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d,
                                        ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)

        gActiveCAD.SetLayer(-1&, iLayerNum)
        gActiveCAD.SetColor(-1&, LayerColor)
        GetHemAllowance(HemAllowance)

        Dim Extension As Double = 0

        ' GetExtensions is passed both FExtension and the local Extension before any X offsets
        ' below are computed.
        GetExtensions(FExtension, Extension)

        DrawCF(CfNeckPt, CfHem)
        ' The finished CF length is the distance between the hem and neck points. The button start
        ' is the neck Y, so buttons are measured from the neck.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        'CF Text
        dpP0.X = 0
        ' Text sits 2 units from the neck point in Y, at X = 0 for the CF label and at X =
        ' FExtension for the fold label.
        dpP0.Y = CfNeckPt.Y - 2
        DrawCFText(dpP0)

        'Foldline
        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        'Foldline Text
        dpP0.X = FExtension
        dpP0.Y = CfNeckPt.Y - 2
        DrawFoldlineText(dpP0)

        'Second Foldline
        dpP0.X = FExtension * 3
        ' The outer edge at three times the extension covers the fold-back width twice beyond the
        ' foldline.
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpP1)

        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1)

        'Hemline
        dpP0.X = FExtension * 3
        ' A straight hem with treatment 0 uses DrawHemline, except for the Bodysuit style. A
        ' shaped hem, or any other treatment, gets a plain line across the full placket width.
        dpP0.Y = CfHem.Y
        Select Case udtStyle.HemShape
            Case 1  'Straight
                If udtStyle.HemlineTreatment = 0 Then
                    If udtStyleText.UStyle = "Bodysuit" Then
                        AddLineBP(dpP0, CfHem)
                    Else
                        DrawHemline(dpP0, CfHem)
                    End If
                Else
                    AddLineBP(dpP0, CfHem)
                End If
            Case Else
                AddLineBP(dpP0, CfHem)
        End Select

        ' This only adjusts the local ByVal copy of HemAllowance when SeamAll is positive, the
        ' garment type is not 5, the treatment is 0 and the hem is shaped.
        If udtSetting.SeamAll > 0 Then
            If giGarmentType <> 5 Then
                If udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.HemShape > 1 Then HemAllowance = udtSetting.SeamAll
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws a hidden (fly) placket. Its width unit w is ButtonWidth / 2 plus 0.25 for buttons
    ''' under 0.75 wide, or plus 0.5 otherwise. Markings go at w, 3w and 5w − 0.125, the outer edge
    ''' is at FExtension, and the neck edge zig-zags between them.
    ''' </summary>
    Friend Sub DrawHiddenPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d,
                                        ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)
        Dim dButtonExtension As Double = 0

        gActiveCAD.SetLayer(-1&, iLayerNum)
        gActiveCAD.SetColor(-1&, LayerColor)
        GetHemAllowance(HemAllowance)

        ' The two conditions cover every ButtonWidth between them. For example, ButtonWidth 0.5
        ' gives a unit of 0.5 and markings at 0.5, 1.5 and 2.375, while ButtonWidth 1 gives a unit
        ' of 1 and markings at 1, 3 and 4.875.
        If udtSetting.ButtonWidth < 0.75 Then dButtonExtension = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then dButtonExtension = 0.5

        'Centerfront
        DrawCF(CfHem, CfNeckPt)
        ' This sets the same CF length and button-start globals that the button placket sets.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        'CF Text
        dpP0.X = -0.125
        dpP0.Y = CfNeckPt.Y - 1
        DrawCFText(dpP0)

        'Foldline
        dpP0.X = FExtension
        ' Here the hem runs from FExtension back to the CF. Garment type 5 always gets a plain
        ' line, and other garments use DrawHemline only when the hemline treatment text is "None"
        ' on a straight hem.
        dpP0.Y = CfHem.Y
        Select Case udtStyle.HemShape
            Case 1 'Straight
                If giGarmentType = 5 Then
                    AddLineBP(dpP0, CfHem)
                Else
                    If udtStyleText.HemlineTreatment = "None" Then
                        DrawHemline(dpP0, CfHem)
                    Else
                        AddLineBP(dpP0, CfHem)
                    End If
                End If
            Case Else
                AddLineBP(dpP0, CfHem)
        End Select

        'Button Placket
        dpP0.X = (udtSetting.ButtonWidth / 2) + dButtonExtension
        dpP0.Y = CfHem.Y
        dpP1.X = (udtSetting.ButtonWidth / 2) + dButtonExtension
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 3
        dpP0.Y = CfHem.Y
        dpP1.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 3
        ' The middle marking ends 0.125 past the neck Y, matching the raised peak of the zig-zag
        ' neck edge drawn below.
        dpP1.Y = CfNeckPt.Y + 0.125
        DrawMarkings(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 5 - 0.125
        dpP0.Y = CfHem.Y
        dpP1.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 5 - 0.125
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        ' The neck edge is four joined segments: CF to w at neck Y, then up 0.125 at 3w, back to
        ' neck Y at 5w − 0.125, and up 0.125 again at FExtension. Each segment starts where the
        ' previous one ends.
        dpP1.X = (udtSetting.ButtonWidth / 2) + dButtonExtension
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2) + dButtonExtension
        dpP0.Y = CfNeckPt.Y
        dpP1.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 3
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 3
        dpP0.Y = CfNeckPt.Y + 0.125
        dpP1.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 5 - 0.125
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2) + dButtonExtension) * 5 - 0.125
        dpP0.Y = CfNeckPt.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            If giGarmentType <> 5 Then
                If udtStyle.HemlineTreatment = 0 Then
                    Select Case udtStyle.HemShape
                        Case 1  'Straight
                        Case Else
                    End Select
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the CF edge for a front with no opening. Depending on the style it gives a plain line,
    ''' a DrawCF line with CF and place-on-fold text, a 12-unit scarf-wrap panel, or an early exit
    ''' for certain necklines. It computes its own hem allowance, which is why no HemAllowance
    ''' parameter is taken.
    ''' </summary>
    Friend Sub DrawFrontNoClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d,
                                  ByVal SideDartAngle As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)

        Dim HemAllowance As Double = 0

        gActiveCAD.SetLayer(-1&, iLayerNum)
        gActiveCAD.SetColor(-1&, LayerColor)
        ' The style-specific overrides below run after GetHemAllowance, so for garment type 12 and
        ' these four named styles the hem allowance becomes SeamAll.
        GetHemAllowance(HemAllowance)

        If giGarmentType = 12 Then HemAllowance = udtSetting.SeamAll
        If udtStyleText.UStyle = "Leotard" Then HemAllowance = udtSetting.SeamAll
        If udtStyleText.UStyle = "Bike Shirt" Then HemAllowance = udtSetting.SeamAll
        If udtStyleText.UStyle = "Sweatshirt" Then HemAllowance = udtSetting.SeamAll
        If udtStyleText.UStyle = "Sports Top" Then HemAllowance = udtSetting.SeamAll

        ' A Bodysuit gets only a plain line and CF text halfway along the neck Y, with no seam
        ' allowance work.
        If udtStyleText.UStyle = "Bodysuit" Then
            AddLineBP(CfHem, CfNeckPt)

            dpP0.X = -0.125                 'CF Text
            dpP0.Y = CfNeckPt.Y / 2
            DrawCFText(dpP0)
        Else
            ' For component flag 2 the neckline decides the line. The listed necklines get a plain
            ' line, and the rest get DrawCF with both ends moved by SeamAll along Y.
            If giComponentFlag = 2 Then
                Select Case udtStyle.FNeckline
                    Case 10, 11, 12, 21, 33, 36, 37, 38, 39, 42, 45
                        AddLineBP(CfNeckPt, CfHem)
                    Case Else
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - udtSetting.SeamAll
                        dpP1.X = CfNeckPt.X
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                End Select

                dpP0.X = -0.125                 'CF Text
                dpP0.Y = CfNeckPt.Y - 1
                DrawCFText(dpP0)
            Else
                If udtStyleText.UStyle = "Scarf Wrap" Then              'Scarf Wrap
                    ' The scarf wrap ignores the extension passed in and always uses 12. It draws
                    ' a rectangle of markings at the CF, a neck edge and a foldline at X = 12, and
                    ' a hemline between them.
                    FExtension = 12

                    DrawMarkings(CfNeckPt, CfHem)

                    dpP0.X = FExtension
                    dpP0.Y = CfNeckPt.Y
                    AddLineBP(dpP0, CfNeckPt)

                    dpP0.X = FExtension
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfHem.Y
                    AddLineBP(dpP0, dpP1)                         'Foldline

                    DrawHemline(CfHem, dpP1)

                    If udtSetting.SeamAll > 0 Then
                        ' The seam lines form an L outside the panel: one vertical at X =
                        ' FExtension + SeamAll and one horizontal at hem Y − HemAllowance running
                        ' from X = 0.
                        dpP0.X = FExtension + udtSetting.SeamAll     'Seam Allowance
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = CfHem.Y - HemAllowance
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                Else
                    Select Case udtStyle.FNeckline
                        Case 10, 11, 12, 21, 33, 36, 37, 39, 42, 45
                            ' For these necklines the neck point is adjusted and the sub exits,
                            ' skipping the text and seam steps. With Cf = 20, FNeckDepth = 2 and
                            ' hem Y = 15, the difference 18 is not below 15, and because the depth
                            ' is under 3 the neck Y becomes 17. A difference of 14 would instead
                            ' set the neck Y to 16.
                            If (udtMeas.Cf - udtSetting.FNeckDepth) < CfHem.Y Then
                                CfNeckPt.Y = CfHem.Y + 1
                            Else
                                If udtSetting.FNeckDepth < 3 Then CfNeckPt.Y = udtMeas.Cf - 3
                            End If

                            AddLineBP(CfNeckPt, CfHem)

                            Exit Sub
                        ' Neckline 38 exits after a plain line but without the neck-depth
                        ' adjustment above.
                        Case 38
                            AddLineBP(CfNeckPt, CfHem)

                            Exit Sub
                        Case Else
                    End Select

                    ' A no-leg leotard (ULength 0, leg style 5) gets a plain line, whether it is
                    ' identified by garment type 12 or by the "Leotard" style text. Every other
                    ' garment uses DrawCF.
                    Select Case giGarmentType
                        Case 12
                            If udtStyle.ULength = 0 And udtStyle.LeotardLegStyle = 5 Then
                                AddLineBP(CfHem, CfNeckPt)
                            Else
                                DrawCF(CfHem, CfNeckPt)
                            End If
                        Case Else
                            If udtStyleText.UStyle = "Leotard" And udtStyle.ULength = 0 And udtStyle.LeotardLegStyle = 5 Then
                                AddLineBP(CfHem, CfNeckPt)
                            Else
                                DrawCF(CfHem, CfNeckPt)
                            End If
                    End Select

                    dpP0.X = -0.125                 'CF Text
                    dpP0.Y = CfNeckPt.Y / 2
                    DrawCFText(dpP0)

                    dpP0.X = -0.125
                    dpP0.Y = CfNeckPt.Y - 2
                    ' The place-on-fold label goes 2 units from the neck Y and uses the rotation
                    ' angle in gdRAngle.
                    DrawPlaceOnFoldText(dpP0, gdRAngle)

                    If udtSetting.SeamAll > 0 Then
                        ' With the CF box pleat turned on, seam allowance lines are left out here.
                        ' Otherwise necklines 10–12 get the L-shaped hem seam outside FExtension,
                        ' skipped for Sports Top.
                        If udtStyle.CFBoxPleat = False Then  'will draw in DrawBoxPleatCF

                            Select Case udtStyle.FNeckline
                                Case 10, 11, 12  'Boat neck, Sweetheart, Dipped Sweetheart
                                    Select Case udtStyleText.UStyle
                                        Case "Sports Top"
                                        Case Else
                                            dpP0.X = FExtension + udtSetting.SeamAll      'Seam Allowance
                                            dpP0.Y = CfHem.Y
                                            dpP1.X = FExtension + udtSetting.SeamAll
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)

                                            dpP0.X = FExtension      ' Hemline extension line
                                            dpP0.Y = CfHem.Y - HemAllowance
                                            dpP1.X = FExtension + udtSetting.SeamAll
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                    End Select
                                Case Else
                                    ' Not has lower precedence than =, so this reads as garment
                                    ' type not 1 and leg style not 5. In that case short DrawCF
                                    ' stubs are added: one of length SeamAll beyond the neck and
                                    ' one of length HemAllowance beyond the hem.
                                    If Not giGarmentType = 1 And Not udtStyle.LeotardLegStyle = 5 Then
                                        dpP1.X = CfNeckPt.X
                                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                        DrawCF(CfNeckPt, dpP1)

                                        dpP1.X = CfHem.X
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawCF(CfHem, dpP1)
                                    End If
                            End Select
                        End If

                    End If

                    ' An asymmetric collar with no closure gets markings to the left of CF at X =
                    ' −(ButtonWidth + 0.5) / 2. With ButtonWidth 1 that is −0.75: one vertical
                    ' line from neck Y + SeamAll to neck Y − 6, and one horizontal line back to
                    ' the CF.
                    If udtStyle.UClosure = 0 And udtStyle.CollarStyle = 11 Then     'Asym collar
                        dpP0.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                        dpP1.Y = CfNeckPt.Y - 6
                        DrawMarkings(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y - 6
                        dpP1.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                        dpP1.Y = CfNeckPt.Y - 6
                        DrawMarkings(dpP0, dpP1)

                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws a single-breasted front with an extension rectangle. It has a CF line, an outer edge
    ''' at FExtension, a neck edge across, and a hem edge whose kind depends on hem shape and
    ''' treatment. After that it records the CF length and button start, adds CF text and, where
    ''' allowed, the hem seam.
    ''' </summary>
    Friend Sub DrawSingleBreastedClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d,
                                         ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)

        gActiveCAD.SetLayer(-1&, iLayerNum)
        gActiveCAD.SetColor(-1&, LayerColor)
        DrawCF(CfHem, CfNeckPt)

        ' The outer edge runs at X = FExtension over the full neck-to-hem height, and the neck
        ' edge closes the top of the rectangle.
        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpP1)

        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1)

        dpP0.X = FExtension     'CF Hemline
        dpP0.Y = CfHem.Y
        ' On a straight hem with treatment "None", Bodysuit and Sports Top get a plain line only
        ' when ULength is not 0, and other styles use DrawHemline. Shaped or treated hems always
        ' get a plain line.
        Select Case udtStyle.HemShape
            Case 1 'Straight
                If udtStyleText.HemlineTreatment = "None" Then
                    If udtStyleText.UStyle = "Bodysuit" Or udtStyleText.UStyle = "Sports Top" Then
                        If Not udtStyle.ULength = 0 Then AddLineBP(dpP0, CfHem)
                    Else
                        DrawHemline(dpP0, CfHem)
                    End If
                Else
                    AddLineBP(dpP0, CfHem)
                End If
            Case Else
                AddLineBP(dpP0, CfHem)
        End Select
        ' The length comes from the CF segment alone, not from the extension.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        dpP0.X = -0.125                 'CF Text
        dpP0.Y = CfNeckPt.Y / 2
        DrawCFText(dpP0)

        ' The hem seam is drawn only for a straight hem with treatment 0, a positive SeamAll,
        ' component flag other than 2, and styles other than Sports Top and Bodysuit.
        If udtSetting.SeamAll > 0 Then
            Select Case udtStyleText.UStyle
                Case "Sports Top", "Bodysuit"
                Case Else
                    If Not udtStyleText.UStyle = "Bodysuit" And Not giComponentFlag = 2 Then
                        Select Case udtStyle.HemlineTreatment
                            Case 0  '0 = Hemline
                                Select Case udtStyle.HemShape
                                    Case 1  'Straight
                                        ' With FExtension 1.5, SeamAll 0.5, HemAllowance 1 and hem
                                        ' Y 20, this draws a line from (0, 19) to (2, 19) and a
                                        ' line from (2, 20) to (2, 19).
                                        dpP0.X = 0      'Hemline extension
                                        dpP0.Y = CfHem.Y - HemAllowance
                                        dpP1.X = FExtension + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)

                                        dpP0.X = FExtension + udtSetting.SeamAll
                                        dpP0.Y = CfHem.Y
                                        dpP1.X = FExtension + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    Case Else
                                End Select
                            Case Else
                        End Select
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws a plain CF line for a zipper front or as the fallback for no-closure necklines. It
    ''' records the CF length, labels the CF at half the neck Y and, for straight hems on most
    ''' styles, adds the L-shaped hem seam outside FExtension. SideDartAngle and FNeckPt are not
    ''' read.
    ''' </summary>
    Friend Sub DrawFrontZipperClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d,
        ByVal HemAllowance As Double, ByVal SideDartAngle As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)

        gActiveCAD.SetLayer(-1&, iLayerNum)
        gActiveCAD.SetColor(-1&, LayerColor)

        ' A single plain line is used, with no foldline or extension edge, so FExtension is used
        ' only for the hem seam.
        AddLineBP(CfHem, CfNeckPt)
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)

        dpP0.X = -0.125                 'CF Text
        dpP0.Y = CfNeckPt.Y / 2
        DrawCFText(dpP0)

        If udtSetting.SeamAll > 0 Then
            Select Case udtStyleText.UStyle
                Case "Sports Top"
                Case Else
                    Select Case udtStyle.HemShape
                        Case 1  'Straight
                            ' Sports Top is excluded by the outer Select, and Bodysuit and Leotard
                            ' are excluded here. Shaped hems get no seam lines.
                            If Not udtStyleText.UStyle = "Bodysuit" And Not udtStyleText.UStyle = "Leotard" Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = FExtension
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Case Else
                    End Select
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws the centre front from a neck point supplied by the caller, with the hem raised from
    ''' FinLength by udtSetting.CfExtension. It then dispatches on UClosure to the no-closure,
    ''' single-breasted or zipper routine; other closure codes draw nothing.
    ''' </summary>
    Friend Sub DrawAlternateCenterFront(ByVal CfNeckPt As Point2d, ByVal FinLength As Double, ByVal FExtension As Double,
                                        ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)

        Dim dpFHem As New Point2d
        Dim UnderlapExtension As Double = 0

        gActiveCAD.SetLayer(-1&, iLayerNum)
        gActiveCAD.SetColor(-1&, LayerColor)

        dpFHem.X = CfNeckPt.X
        ' The hem point shares the neck point's X, so the CF line stays vertical whatever X the
        ' caller uses.
        dpFHem.Y = FinLength - udtSetting.CfExtension

        If udtSetting.ButtonWidth < 0.75 Then UnderlapExtension = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then UnderlapExtension = 0.5

        Select Case udtStyle.UClosure
            Case 0      'No Closure
                ' Nothing is passed for FNeckPt and 0 for SideDartAngle. This works because none
                ' of the three routines called here reads either value.
                DrawFrontNoClosure(FExtension, CfNeckPt, Nothing, dpFHem, 0, iLayerNum, LayerColor)
            Case 1, 20  'Single Breasted Full Front, Single Breasted Brief Front
                DrawSingleBreastedClosure(FExtension, CfNeckPt, Nothing, dpFHem, HemAllowance, iLayerNum, LayerColor)
            Case 2, 6, 7 'Zipper Only, Open Toe, Full Front
                DrawFrontZipperClosure(FExtension, CfNeckPt, Nothing, dpFHem, HemAllowance, 0, iLayerNum, LayerColor)
            Case 3      'Wrap
            Case 4      'Frog
            Case 5      'Zipper
        End Select

    End Sub

End Module
