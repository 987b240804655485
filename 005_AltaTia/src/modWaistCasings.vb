''' <summary>
''' Draws the band above the waist on skirt and pants pieces, along with side button closures, side
''' seam plackets and a dirndl band. Outline segments go out through AddLineBP and marking lines
''' through DrawMarkings. Each casing routine sizes dWaistHeight from udtStyle.LWaist, then places
''' the top and mid points. When the drops match, those points are offset in Y. When they differ,
''' they are turned off the sloped waist line. Then it draws. All routines share the module-level
''' points, so values one call leaves in FExtension, CfTopPt or CbTopPt are read by later calls.
''' Routines given dart points split the band into panels on separate CAD layers.
''' </summary>
Module modWaistCasings

    ''' <summary>
    ''' Scratch points for temporary line and marking ends. Each routine assigns the coordinates it
    ''' needs right before it draws with them.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Shared scratch points. P0 carries the placket fold-marking ends, and BackSideButtonClosure
    ''' uses P0, P1 and P2 for its fold markings. The side seam placket routines declare local P1
    ''' and P2, which hide these two inside those routines.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    ''' <summary>
    ''' Band height above the waist, set from udtStyle.LWaist at the start of each casing routine.
    ''' For LWaist 4 or any code without a case it is not assigned, so it keeps the value left by
    ''' the previous routine that set it. Example: WaistbandWidth 1.25 gives 2.5 for LWaist 3, 1.75
    ''' for LWaist 10 and 1.25 for LWaist 5.
    ''' </summary>
    Dim dWaistHeight As Double

    ''' <summary>
    ''' Top corners of the band at center front, side seam and center back. FrontSideButtonClosure
    ''' and BackSideButtonClosure read CfTopPt and CbTopPt without setting them, so a casing routine
    ''' must have run first for those closures to get a real direction.
    ''' </summary>
    Dim CfTopPt As Point2d
    Dim SsTopPt As Point2d
    Dim CbTopPt As Point2d
    ''' <summary>
    ''' Mid-band points used only for the LWaist 3 and 10 marking lines. Several routines overwrite
    ''' them with 0.5 offsets after their first marking is drawn, so after such a call they no
    ''' longer hold the first values drawn.
    ''' </summary>
    Dim SsMidPt As Point2d
    Dim CfMidPt As Point2d
    Dim CbMidPt As Point2d
    ''' <summary>
    ''' Despite the names, RDartMidPt, LDartMidPt and their 2 forms hold the band-top points over
    ''' each dart point, not midpoints. They close each panel's outline and meet CfTopPt, CbTopPt or
    ''' SsTopPt along the top edge.
    ''' </summary>
    Dim RDartMidPt As Point2d
    Dim LDartMidPt As Point2d
    Dim RDart2MidPt As Point2d
    Dim LDart2MidPt As Point2d
    ''' <summary>
    ''' Mid-band marking points over the dart points. On the equal-drop paths their Y is taken from
    ''' the center waist point, not from the dart point's own Y, so they sit level with CfMidPt or
    ''' CbMidPt.
    ''' </summary>
    Dim FMidPt As Point2d
    Dim BMidPt As Point2d
    Dim FMid2Pt As Point2d
    Dim BMid2Pt As Point2d
    ''' <summary>
    ''' Points on the hip curve, FacingWidth from the side waist. LocatePtArc sets them only for
    ''' LWaist 2, and they are read only by the fitted-facing branches that mirror them to place
    ''' SsTopPt.
    ''' </summary>
    Dim FFacingPt As Point2d
    Dim BFacingPt As Point2d
    ''' <summary>
    ''' Scratch values for the fitted-facing construction: the doubled angle that places CfTopPt or
    ''' CbTopPt, and the distance used to set SsTopPt from it.
    ''' </summary>
    Dim dAngle As Double
    Dim LegLength As Double
    ''' <summary>
    ''' Offset added to the center-front mid marking. The skirt and pants front casings set it from
    ''' the wrap style. The detached and dirndl routines reset it to 0. DrawPocketCasing reads it
    ''' without setting it, so it gets whatever the last of those left.
    ''' </summary>
    Dim FExtension As Double
    Dim dExtension As Double
    ''' <summary>
    ''' Hem depth used by the side seam placket routines for their hemline seam lines. Each placket
    ''' call recomputes it from the hemline settings before use.
    ''' </summary>
    Dim HemAllowance As Double

    ''' <summary>
    ''' Front band for a skirt. With giGarmentType 3 it only joins the waist: a straight segment for
    ''' ULength 1 and 2, the Empire routines for ULength 3, and JumpsuitFrontWaistDarts when front
    ''' torso darts exist. Otherwise it builds the full band, sets FExtension, gdFHemlineExt and
    ''' gdFWaistLength, and draws the side, top and center-front edges by style and closure.
    ''' </summary>
    Friend Sub DrawSkirtFrontCasing(ByVal CfWaistPt As Point2d,
                                    ByVal FSideWaist As Point2d,
                                    ByVal FSideHip As Point2d)
        ' Offset applied at the side seam for closures that need extra width there. It stays 0
        ' unless the style or closure below sets it.
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 0.5 × 2 + 0.375 + 0.625 = 2.0,
                ' the width the placket lines are drawn out from FSideWaist.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375# + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        ' Closures 5 and 16 get a fixed 2 here. The skirt back casing gives the
                        ' same closures 0, so only the front is widened at the side for them.
                        SsSeamAllow = 2
                End Select
        End Select

        ' This branch skips the band code below entirely, so dWaistHeight, FExtension and the
        ' module top points keep whatever earlier calls left.
        If giGarmentType = 3 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        ' For Side Panel, gdFWaistLength is not written here and keeps its earlier
                        ' value.
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If

                Case 3
                    If udtStyleText.LStyle = "Side Panel" Then
                        Call EmpireSidePanelFront(CfWaistPt, FSideWaist)
                    Else
                        ' Cabana has its own Empire helper on the front. The back casing has no
                        ' matching branch and sends Cabana to EmpireBack.
                        If udtStyleText.LStyle = "Cabana" Then
                            Call EmpireFrontBothSides(CfWaistPt)
                        Else
                            Call EmpireFront(CfWaistPt)
                        End If
                    End If

            End Select

            ' Darts are added after the waist join for every ULength, unless the style is Side
            ' Panel.
            If udtStyle.NumFTorsoDarts > 0 And udtStyleText.LStyle <> "Side Panel" Then
                Call JumpsuitFrontWaistDarts(CfWaistPt)
            End If

        Else
            ' FExtension depends on the wrap shape. Example: FDartPosition 1.5 gives 1.5 for
            ' Diagonal, Rounded, Scalloped or Curved, 3 for Petal, and 1.5 × 2 + 2 = 5 for any
            ' other shape. Non-wrap styles get 0.
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    Select Case udtStyleText.SkirtWrapShape
                        Case "Diagonal", "Rounded", "Scalloped", "Curved"
                            FExtension = udtSetting.FDartPosition
                        Case "Petal"
                            FExtension = udtSetting.FDartPosition * 2
                        Case Else
                            FExtension = (udtSetting.FDartPosition * 2) + 2
                    End Select
                    ' gdFHemlineExt is cleared on both branches, so a wrap front never leaves a
                    ' hemline extension set by this routine.
                    gdFHemlineExt = 0
                Case Else
                    FExtension = 0
                    gdFHemlineExt = 0
            End Select


            ' Band height by waist code. LWaist 3 doubles the band width, 10 adds 0.5, 5 uses it
            ' as is, and 2 uses the facing width. LWaist 4 and unlisted codes leave dWaistHeight
            ' unchanged.
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    ' dpP1 is FSideHip moved 0.25 in Y, giving LocatePtArc a third point beside
                    ' FSideWaist and FSideHip. The point FacingWidth along that arc is stored in
                    ' FFacingPt for the fitted-facing branches.
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                Case 4
                    'No Waist
            End Select

            ' When the center-front and side drops differ, the waist line slopes, so each top
            ' corner is built off it. Locate first takes dWaistHeight along the waist toward the
            ' other end, then LinePt turns it about its waist point by gdRAngle at the same
            ' distance. The front uses -gdRAngle at center front and +gdRAngle at the side; the
            ' back routines reverse both signs.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

                Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

                Select Case udtStyle.LWaist
                    Case 3
                        ' LWaist 3 splits each band edge at its midpoint, so the marking runs
                        ' halfway up the band.
                        Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)

                    Case 10
                        ' LWaist 10 puts the mid points 0.5 along the turned edges, not halfway.
                        Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)

                    ' LWaist 5 discards the turned side corner and puts SsTopPt dWaistHeight in Y
                    ' from FSideWaist. X is moved 1 toward negative X unless the style is Side
                    ' Panel. Example: FSideWaist (12, 10) and WaistbandWidth 1.25 give (11,
                    ' 11.25).
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = FSideWaist.X
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                        End Select

                        SsTopPt.Y = FSideWaist.Y + dWaistHeight

                    Case 2
                        ' An unfitted facing sets SsTopPt straight in Y from FSideWaist, ignoring
                        ' the slope used for CfTopPt.
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' Fitted facing: dpP0 lies FacingWidth from CfWaistPt in negative
                                ' Y. CalcAngle is given CfWaistPt, dpP0 and FSideWaist, and its
                                ' result is doubled to place CfTopPt 2 × FacingWidth from
                                ' CfWaistPt. LegLength, the dpP0 to FFacingPt distance, then sets
                                ' how far SsTopPt lies from CfTopPt.
                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                ' SsTopPt enters this call as the direction point, so it must
                                ' still hold the corner built by the Locate and LinePt pair above.
                                ' Reordering those calls would change the side corner.
                                Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select

                End Select

            Else
                ' Equal drops keep the waist level, so both top corners are offset by dWaistHeight
                ' in Y from their waist points.
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight

                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight

                Select Case udtStyle.LWaist
                    Case 3, 10
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                        ' FExtension moves only the center-front end of the mid marking, and only
                        ' on this equal-drop path. The unequal-drop path places CfMidPt on the
                        ' band edge itself.
                        CfMidPt.X = CfWaistPt.X + FExtension
                        CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = FSideWaist.X
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                        End Select

                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' A fitted facing mirrors FFacingPt across the side waist level.
                                ' Example: FSideWaist.Y 10 and FFacingPt.Y 7.5 give 7.5 + (10 −
                                ' 7.5) × 2 = 12.5, and CfTopPt takes the same Y so the top edge
                                ' stays level.
                                SsTopPt.X = FFacingPt.X
                                SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                                CfTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select
            End If

            ' For closures 5 and 16, SsTopPt is moved by a negative SsSeamAllow along the SsTopPt
            ' to CfTopPt line. This runs before any drawing, so every later line through SsTopPt
            ' uses the moved corner.
            Select Case udtStyle.LClosure
                Case 5, 16
                    Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, SsTopPt)
            End Select

            ' Closure 2 on level drops adds a horizontal segment and a vertical one at X =
            ' FExtension. FExtension is used as an absolute X coordinate here, not as an offset
            ' from CfWaistPt.
            If udtSetting.CfDrop = udtSetting.SsDrop Then
                Select Case udtStyle.LClosure
                    Case 2
                        dpP0.X = FExtension
                        dpP0.Y = CfTopPt.Y
                        Call AddLineBP(CfTopPt, dpP0)

                        dpP0.X = FExtension
                        dpP0.Y = CfTopPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, dpP1)
                End Select
            End If

            ' The waist seam is drawn as a marking, not with AddLineBP, and gdFWaistLength is
            ' always refreshed on this path. Side Panel is not excluded, unlike in the garment
            ' type 3 branch.
            Call DrawMarkings(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            Select Case udtStyleText.LStyle
                Case "One Seam"
                    ' This test reads the numeric udtStyle.WaistFit, while the facing branches
                    ' above read the text udtStyleText.WaistFit. The two are separate fields.
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            Call AddLineBP(FSideWaist, SsTopPt)
                        Case 3
                            ' WaistFit 3 draws no side edge. Instead, when SeamAll is positive, it
                            ' draws a marking SeamAll in Y beyond the top edge, from the
                            ' center-front end to the side end.
                            If udtSetting.SeamAll > 0 Then
                                dpP0.X = CfTopPt.X
                                dpP0.Y = CfTopPt.Y + udtSetting.SeamAll

                                dpP1.X = SsTopPt.X
                                dpP1.Y = SsTopPt.Y + udtSetting.SeamAll

                                Call DrawMarkings(dpP0, dpP1)
                            End If
                    End Select
                ' The Side Placket segment starts SsSeamAllow in negative X from FSideWaist. Two
                ' markings follow: one at half that width, and one from FSideWaist to the point
                ' SsSeamAllow along the top edge from SsTopPt.
                Case "Side Placket"
                    dpP0.X = FSideWaist.X - SsSeamAllow
                    dpP0.Y = FSideWaist.Y
                    Call AddLineBP(dpP0, SsTopPt)

                    dpP1.X = FSideWaist.X - (SsSeamAllow / 2)
                    dpP1.Y = FSideWaist.Y

                    Call Locate(SsTopPt, CfTopPt, SsSeamAllow / 2, P0)
                    Call DrawMarkings(P0, dpP1)
                    Call Locate(SsTopPt, CfTopPt, SsSeamAllow, P0)
                    Call DrawMarkings(FSideWaist, P0)
                Case Else
                    Select Case udtStyle.LClosure
                        Case 5, 16
                            ' Closures 5 and 16: the outer side edge runs from a waist point
                            ' SsSeamAllow beyond FSideWaist to the moved SsTopPt, and the waist is
                            ' extended out to it. The original seam is left as a marking from
                            ' FSideWaist to the point SsSeamAllow from SsTopPt toward CfTopPt.
                            Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                            Call AddLineBP(dpP0, SsTopPt)
                            Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                            Call AddLineBP(FSideWaist, dpP0)
                            Call Locate(SsTopPt, CfTopPt, SsSeamAllow, dpP0)
                            Call DrawMarkings(FSideWaist, dpP0)
                        ' Closure 15 draws the side edge as a marking only.
                        Case 15
                            Call DrawMarkings(FSideWaist, SsTopPt)
                        Case Else
                            Call AddLineBP(FSideWaist, SsTopPt)
                    End Select
            End Select

            ' The top edge is added with AddLineBP for every style and closure on this path.
            Call AddLineBP(CfTopPt, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3
                    Call DrawMarkings(CfMidPt, SsMidPt)
                Case 10
                    Call DrawMarkings(CfMidPt, SsMidPt)

                    ' LWaist 10 gets a second marking 0.5 in Y from the waist, after the first one
                    ' at the mid points. Example: WaistbandWidth 1.25 with level drops gives
                    ' dWaistHeight 1.75, with markings at 0.875 and 0.5.
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5
                    Call DrawMarkings(CfMidPt, SsMidPt)

                    ' The circle marking sits 0.5 in negative X from the center-front line and
                    ' 0.25 in Y from the waist.
                    dpP0.X = CfMidPt.X - 0.5
                    dpP0.Y = CfWaistPt.Y + 0.25
                    Call CircleMarking(dpP0)
            End Select

            ' Closures 3, 9 and 10, sloped drops and Eight Panel get a center-front edge drawn
            ' with AddLineBP. Every other case draws that edge as a marking extended SeamAll in Y
            ' past CfTopPt.
            Select Case udtStyle.LClosure
                Case 3, 9, 10
                    Call AddLineBP(CfWaistPt, CfTopPt)
                Case Else
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        Call AddLineBP(CfWaistPt, CfTopPt)
                    Else
                        Select Case udtStyleText.LStyle
                            Case "Eight Panel"
                                Call AddLineBP(CfWaistPt, CfTopPt)
                            Case Else
                                dpP1.X = CfTopPt.X
                                dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                                Call DrawMarkings(CfWaistPt, dpP1)
                        End Select
                    End If
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Back band for a skirt, mirroring DrawSkirtFrontCasing with the turn signs reversed. It has
    ''' no FExtension or closure 2 handling. It moves SsTopPt for Side Placket instead of closures 5
    ''' and 16. Its center-back edge depends on closure 4, sloped drops and a Side Panel position
    ''' test. With giGarmentType 3 it hands off to EmpireBack or EmpireSidePanelBack and
    ''' JumpsuitBackWaistDarts.
    ''' </summary>
    Friend Sub DrawSkirtBackCasing(ByVal CbWaistPt As Point2d,
                                   ByVal BSideWaist As Point2d,
                                   ByVal BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Side Placket uses the same width as the front. Example: ButtonWidth 0.5 and
                ' SeamAll 0.625 give 2.0.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        ' Closures 5 and 16 get no side allowance on the back, so no back routine
                        ' moves SsTopPt for them.
                        SsSeamAllow = 0
                End Select
        End Select

        If giGarmentType = 3 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CbWaistPt, BSideWaist)
                    ' Side Panel keeps its earlier gdBWaistLength, as on the front.
                    If udtStyleText.LStyle <> "Side Panel" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Case 3
                    If udtStyleText.LStyle = "Side Panel" Then
                        Call EmpireSidePanelBack(CbWaistPt, BSideWaist)
                    Else
                        Call EmpireBack(CbWaistPt)
                    End If
            End Select

            If udtStyle.NumBTorsoDarts > 0 And udtStyleText.LStyle <> "Side Panel" Then
                Call JumpsuitBackWaistDarts(CbWaistPt)
            End If
        Else
            'This has to be here, because it cannot be in the back seam formula
            'since it is located in the shared code
            Select Case udtStyle.LWaist
                ' Same band-height table as the front. LWaist 4 and unlisted codes leave
                ' dWaistHeight as an earlier call set it.
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    ' dpP1 is BSideHip moved 0.25 in Y, giving LocatePtArc a third point. The
                    ' result goes to BFacingPt for the fitted-facing branches.
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                Case 4
                    'No Waist
            End Select

            ' Sloped back waist: the center-back corner turns with +gdRAngle and the side corner
            ' with -gdRAngle, the opposite of the front, so the band is built toward the same side
            ' of the waist line on the mirrored piece.
            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                Call Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                Call LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

                Select Case udtStyle.LWaist
                    Case 3
                        Call LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    Case 10
                        Call Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Case 5
                        ' On the back, LWaist 5 moves SsTopPt 1 toward positive X. This sloped
                        ' path has no Side Panel exception, while the level path below has one.
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                ' Fitted back facing, built like the front from CbWaistPt and
                                ' BSideWaist. SsTopPt must still hold the turned corner when the
                                ' last Locate uses it as a direction.
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                Call LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Call Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select

                    Case 4
                        'No Waist
                End Select

            Else

                ' Level drops: both back corners are offset by dWaistHeight in Y.
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight

                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight

                Select Case udtStyle.LWaist
                    Case 3, 10
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + (dWaistHeight / 2)

                        ' The back mid marking starts on the center-back line itself; the back
                        ' casing has no FExtension.
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = BSideWaist.X
                            Case Else
                                SsTopPt.X = BSideWaist.X + 1
                        End Select

                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                ' Mirrors BFacingPt across the side waist level, and aligns
                                ' CbTopPt to it so the top edge stays level.
                                SsTopPt.X = BFacingPt.X
                                SsTopPt.Y = BFacingPt.Y + ((BSideWaist.Y - BFacingPt.Y) * 2)
                                CbTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select

            End If

            ' Side Placket moves SsTopPt by a negative SsSeamAllow along the top edge on both drop
            ' paths, before anything is drawn.
            If udtStyleText.LStyle = "Side Placket" Then Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, SsTopPt)

            Call DrawMarkings(CbWaistPt, BSideWaist)
            ' gdBWaistLength is skipped for Side Panel here, while the front band path sets
            ' gdFWaistLength for every style.
            If udtStyleText.LStyle <> "Side Panel" Then
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            End If

            If udtStyleText.LStyle = "Side Placket" Then
                ' The placket outer edge starts SsSeamAllow in positive X from BSideWaist. The
                ' fold marking runs at half that width, and a marking closes from BSideWaist to
                ' the point SsSeamAllow from the moved SsTopPt.
                dpP0.X = BSideWaist.X + SsSeamAllow
                dpP0.Y = BSideWaist.Y
                Call AddLineBP(dpP0, SsTopPt)

                Call Locate(SsTopPt, CbTopPt, SsSeamAllow / 2, P0)
                dpP1.X = BSideWaist.X + (SsSeamAllow / 2)
                dpP1.Y = BSideWaist.Y
                Call DrawMarkings(P0, dpP1)

                Call Locate(SsTopPt, CbTopPt, SsSeamAllow, P0)
                Call DrawMarkings(BSideWaist, P0)
            Else
                Select Case udtStyle.LClosure
                    Case 15
                        ' Closure 15 leaves the side edge as a marking, except for Boxers, which
                        ' gets a segment drawn with AddLineBP.
                        If udtStyleText.LStyle = "Boxers" Then
                            Call AddLineBP(BSideWaist, SsTopPt)
                        Else
                            Call DrawMarkings(BSideWaist, SsTopPt)
                        End If
                    Case Else
                        Call AddLineBP(BSideWaist, SsTopPt)
                End Select
            End If

            Call AddLineBP(CbTopPt, SsTopPt)

            ' LWaist 10 repeats the mid marking at 0.5 in Y from the waist. The back adds no
            ' circle marking.
            Select Case udtStyle.LWaist
                Case 3
                    Call DrawMarkings(CbMidPt, SsMidPt)
                Case 10
                    Call DrawMarkings(CbMidPt, SsMidPt)

                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + 0.5
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + 0.5
                    Call DrawMarkings(CbMidPt, SsMidPt)
            End Select

            ' Closure 4 and sloped drops draw the center-back edge with AddLineBP. Otherwise
            ' DrawCB draws it to SeamAll past CbTopPt.
            Select Case udtStyle.LClosure
                Case 4
                    Call AddLineBP(CbWaistPt, CbTopPt)
                Case Else
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        Call AddLineBP(CbWaistPt, CbTopPt)
                    Else
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                ' Side Panel uses DrawCB only when CbTopPt.X exactly equals
                                ' -gdBodyWidth, an exact Double comparison. Any other position
                                ' gets a segment drawn with AddLineBP.
                                If CbTopPt.X = -gdBodyWidth Then
                                    dpP1.X = CbTopPt.X
                                    dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                    Call DrawCB(CbWaistPt, dpP1)
                                Else
                                    Call AddLineBP(CbWaistPt, CbTopPt)
                                End If
                            Case Else
                                dpP1.X = CbTopPt.X
                                dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                Call DrawCB(CbWaistPt, dpP1)
                        End Select
                    End If
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Front band split at RDart1 into a center panel on layer 108 and a side panel on layer 109.
    ''' Each panel gets its own outline, including the shared edge over RDart1. The layer and colour
    ''' are restored to 108 and colLFront before returning. With giGarmentType 3 it draws only the
    ''' split waist, or calls EmpirePrincessFront for ULength 3.
    ''' </summary>
    Friend Sub DrawSkirtGoredFrontCasing(ByRef CfWaistPt As Point2d,
                                         ByRef FSideWaist As Point2d,
                                         ByRef RDart1 As Point2d,
                                         ByRef FSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0 of side allowance for Side
                ' Placket.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        If giGarmentType = 3 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CfWaistPt, RDart1)
                    ' The side-panel part of the waist goes on layer 109, then 108 is restored so
                    ' later drawing in this branch and by the caller returns to the center layer.
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)
                    Call AddLineBP(FSideWaist, RDart1)
                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
                Case 3
                    Call EmpirePrincessFront(CfWaistPt)
            End Select
        Else
            ' Band height table shared with the other casings. LWaist 4 leaves dWaistHeight
            ' unchanged.
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                Case 4
                    'No Waist
            End Select

            ' On a sloped waist the dart top is built like the side corner, located toward
            ' CfWaistPt and turned with +gdRAngle, so all three top points turn the same way off
            ' the waist.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

                Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

                Call Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                Call LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)

                Select Case udtStyle.LWaist
                    Case 3
                        Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        ' The mid marking over the dart splits the dart edge halfway for LWaist 3,
                        ' or sits 0.5 along it for LWaist 10.
                        Call LocateMid(RDart1, RDartMidPt, FMidPt)

                    Case 10
                        Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Call Locate(RDart1, RDartMidPt, 0.5, FMidPt)

                    ' LWaist 5 only moves SsTopPt. RDartMidPt and CfTopPt keep the turned
                    ' positions from above.
                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                        'No Waist
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight

                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight

                ' Level drops put the dart top dWaistHeight in Y from RDart1.
                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight

                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                        ' FMidPt takes its Y from CfWaistPt, so the center-panel marking runs
                        ' level from center front to the dart.
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                    Case 10
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5

                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5

                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5

                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = FFacingPt.X
                                ' The fitted facing aligns CfTopPt and the dart top to the
                                ' mirrored side height, so the whole top edge is level.
                                SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                                CfTopPt.Y = SsTopPt.Y
                                RDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select
            End If

            ' The closure 5 and 16 shift moves only the side corner; the dart top stays put, so
            ' only the side panel widens.
            Select Case udtStyle.LClosure
                Case 5, 16
                    Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, SsTopPt)
            End Select

            ' Only the center panel's waist segment is marked here. gdFWaistLength still spans the
            ' full CF to side distance, dart point included.
            Call DrawMarkings(CfWaistPt, RDart1)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' Center panel outline: the edge over the dart, then the top from CfTopPt to the dart
            ' top. The center-front edge follows below by closure.
            Call AddLineBP(RDart1, RDartMidPt)
            Call AddLineBP(CfTopPt, RDartMidPt)

            Select Case udtStyle.LWaist
                Case 3
                    ' Unlike the plain front, LWaist 10 gets no second 0.5 marking here, only the
                    ' circle marking.
                    Call DrawMarkings(CfMidPt, FMidPt)
                Case 10
                    Call DrawMarkings(CfMidPt, FMidPt)

                    dpP0.X = CfMidPt.X - 0.5
                    dpP0.Y = CfWaistPt.Y + 0.25
                    Call CircleMarking(dpP0)
            End Select

            ' Closure 3 and sloped drops draw the center-front edge with AddLineBP. Otherwise it
            ' is a marking extended SeamAll past CfTopPt.
            Select Case udtStyle.LClosure
                Case 3
                    Call AddLineBP(CfWaistPt, CfTopPt)
                Case Else
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        Call AddLineBP(CfWaistPt, CfTopPt)
                    Else
                        dpP1.X = CfTopPt.X
                        dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                        Call DrawMarkings(CfWaistPt, dpP1)
                    End If
            End Select

            ' Everything from here to the restore belongs to the side panel and is drawn on layer
            ' 109.
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            Call DrawMarkings(RDart1, FSideWaist)

            ' Side seam handling matches DrawSkirtFrontCasing: Side Placket lines, closures 5 and
            ' 16 with a moved corner, closure 15 as a marking, otherwise a segment drawn with
            ' AddLineBP.
            Select Case udtStyleText.LStyle
                Case "Side Placket"

                    dpP0.X = FSideWaist.X - SsSeamAllow
                    dpP0.Y = FSideWaist.Y
                    Call AddLineBP(dpP0, SsTopPt)

                    dpP1.X = FSideWaist.X - (SsSeamAllow / 2)
                    dpP1.Y = FSideWaist.Y

                    Call Locate(SsTopPt, CfTopPt, SsSeamAllow / 2, P0)
                    Call DrawMarkings(P0, dpP1)
                    Call Locate(SsTopPt, CfTopPt, SsSeamAllow, P0)
                    Call DrawMarkings(FSideWaist, P0)
                Case Else
                    Select Case udtStyle.LClosure
                        Case 5, 16
                            Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                            Call AddLineBP(dpP0, SsTopPt)
                            Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                            Call AddLineBP(FSideWaist, dpP0)
                            Call Locate(SsTopPt, CfTopPt, SsSeamAllow, dpP0)
                            Call DrawMarkings(FSideWaist, dpP0)
                        Case 15
                            Call DrawMarkings(FSideWaist, SsTopPt)
                        Case Else
                            Call AddLineBP(FSideWaist, SsTopPt)
                    End Select
            End Select

            ' The side panel's top runs from the side corner to the dart top, meeting the center
            ' panel's top there.
            Call AddLineBP(SsTopPt, RDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 10
                    Call DrawMarkings(SsMidPt, FMidPt)
            End Select

            ' The dart edge is added again on layer 109 so the side panel's outline is closed on
            ' its own layer.
            Call AddLineBP(RDart1, RDartMidPt)

            ' Restores the center layer and colour that the caller expects.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

        End If

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSkirtGoredFrontCasing. It splits at LDart1 into a center panel on
    ''' layer 112 and a side panel on 113, restores 112 and colLBack at the end, turns the dart top
    ''' with -gdRAngle, and moves SsTopPt only for Side Placket. With giGarmentType 3 it draws the
    ''' split waist or calls EmpirePrincessBack.
    ''' </summary>
    Friend Sub DrawSkirtGoredBackCasing(ByRef CbWaistPt As Point2d,
                                        ByRef BSideWaist As Point2d,
                                        ByRef LDart1 As Point2d,
                                        ByRef BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        ' This back allowance counts ButtonWidth once, not twice as on the front. Example:
        ' ButtonWidth 0.5 and SeamAll 0.625 give 0.5 + 0.375 + 0.625 = 1.5, against 2.0 on the
        ' front. Closures 5 and 16 add nothing.
        If udtStyleText.LStyle = "Side Placket" Then SsSeamAllow = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        If giGarmentType = 3 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CbWaistPt, LDart1)

                    ' The side-panel waist goes on layer 113, then 112 is restored.
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)
                    Call AddLineBP(LDart1, BSideWaist)

                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
                Case 3
                    Call EmpirePrincessBack(CbWaistPt)
            End Select
        Else
            ' Same band-height table. LWaist 4 keeps an earlier dWaistHeight.
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                Case 4
                    'No Waist
            End Select

            ' Sloped back waist: CbTopPt turns with +gdRAngle, while the side corner and dart top
            ' turn with -gdRAngle.
            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                Call Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                Call LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)

                Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

                Call Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                Call LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)

                Select Case udtStyle.LWaist
                    Case 3
                        Call LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        ' The back mid point over the dart splits the dart edge for LWaist 3 or
                        ' sits 0.5 along it for LWaist 10.
                        Call LocateMid(LDart1, LDartMidPt, BMidPt)

                    Case 10
                        Call Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Call Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Case 5
                        ' LWaist 5 moves only the side corner, 1 toward positive X.
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                Call LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Call Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                        'No Waist
                End Select

            Else

                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight

                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight

                ' Level drops place the dart top dWaistHeight in Y from LDart1.
                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight

                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + (dWaistHeight / 2)

                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                        ' BMidPt uses CbWaistPt.Y, keeping the center-panel marking level.
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                    Case 10
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5

                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5

                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + 0.5

                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = BFacingPt.X
                                ' The fitted facing mirrors BFacingPt across the side waist level
                                ' and aligns CbTopPt and the dart top to it.
                                SsTopPt.Y = BFacingPt.Y + ((BSideWaist.Y - BFacingPt.Y) * 2)
                                CbTopPt.Y = SsTopPt.Y
                                LDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select

            End If

            ' Only Side Placket moves the back side corner, by the 1.5-style single-button width
            ' computed above.
            If udtStyleText.LStyle = "Side Placket" Then Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, SsTopPt)

            ' Marks the center panel's waist, CB to LDart1. gdBWaistLength spans CB to side and is
            ' set for every style on this path.
            Call DrawMarkings(CbWaistPt, LDart1)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            ' Center panel outline: the dart edge and the top from CbTopPt to the dart top.
            Call AddLineBP(LDart1, LDartMidPt)
            Call AddLineBP(CbTopPt, LDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 10
                    Call DrawMarkings(CbMidPt, BMidPt)
            End Select

            ' Closure 4 and sloped drops draw the center-back edge with AddLineBP. Otherwise it is
            ' a marking extended SeamAll past CbTopPt.
            Select Case udtStyle.LClosure
                Case 4
                    Call AddLineBP(CbWaistPt, CbTopPt)
                Case Else
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        Call AddLineBP(CbWaistPt, CbTopPt)
                    Else
                        dpP1.X = CbTopPt.X
                        dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                        Call DrawMarkings(CbWaistPt, dpP1)
                    End If
            End Select

            ' Side panel pieces from here go on layer 113.
            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, colLSBack)

            Call DrawMarkings(LDart1, BSideWaist)

            ' Placket outline and markings match the other back routines but use the single-button
            ' allowance.
            If udtStyleText.LStyle = "Side Placket" Then

                dpP0.X = BSideWaist.X + SsSeamAllow
                dpP0.Y = BSideWaist.Y
                Call AddLineBP(dpP0, SsTopPt)

                Call Locate(SsTopPt, CbTopPt, SsSeamAllow / 2, P0)
                dpP1.X = BSideWaist.X + (SsSeamAllow / 2)
                dpP1.Y = BSideWaist.Y
                Call DrawMarkings(P0, dpP1)

                Call Locate(SsTopPt, CbTopPt, SsSeamAllow, P0)
                Call DrawMarkings(BSideWaist, P0)
            Else
                Select Case udtStyle.LClosure
                    Case 15
                        Call DrawMarkings(BSideWaist, SsTopPt)
                    Case Else
                        Call AddLineBP(BSideWaist, SsTopPt)
                End Select
            End If

            ' The side panel's top meets the center panel's at the dart top.
            Call AddLineBP(SsTopPt, LDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 10
                    Call DrawMarkings(SsMidPt, BMidPt)
            End Select

            ' The dart edge is repeated on layer 113 to close the side panel's outline.
            Call AddLineBP(LDart1, LDartMidPt)

            ' Restores the back center layer and colour.
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

        End If

    End Sub

    ''' <summary>
    ''' Front band split at two dart points into three panels: center on layer 108, middle on 109
    ''' and side on 110. It restores 108 and colLFront at the end. There is no giGarmentType test,
    ''' so it always builds the full band. The middle panel's top runs between the two dart tops.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredFrontCasing(ByRef CfWaistPt As Point2d,
                                            ByRef FSideWaist As Point2d,
                                            ByRef RDart1 As Point2d,
                                            ByRef RDart2 As Point2d,
                                            ByRef FSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0 for Side Placket. Closures 5
                ' and 16 get 2.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        ' Same band-height table. LWaist 4 leaves dWaistHeight unchanged.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4
                'No Waist
        End Select

        ' On a sloped waist both dart tops are located toward CfWaistPt and turned with +gdRAngle,
        ' like the side corner.
        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

            Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

            Call Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
            Call LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)

            Call Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
            Call LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)

            Select Case udtStyle.LWaist
                Case 3
                    Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    ' FMidPt and FMid2Pt mark the band height over each dart point, halfway for
                    ' LWaist 3 or 0.5 along for LWaist 10.
                    Call LocateMid(RDart1, RDartMidPt, FMidPt)
                    Call LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                Case 10
                    Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Call Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Call Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)
                Case 5
                    ' LWaist 5 moves only the side corner; both dart tops keep their turned
                    ' positions.
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
                    'No Waist
            End Select
        Else
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight

            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight

            ' Level drops offset both dart tops by dWaistHeight in Y from their dart points.
            RDartMidPt.X = RDart1.X
            RDartMidPt.Y = RDart1.Y + dWaistHeight

            RDart2MidPt.X = RDart2.X
            RDart2MidPt.Y = RDart2.Y + dWaistHeight

            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                    ' Both dart mid points take CfWaistPt's Y, so the three panel markings line up
                    ' at one level.
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                Case 10
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5

                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5

                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + 0.5

                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + 0.5

                Case 5
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FFacingPt.X
                            ' The fitted facing aligns CfTopPt and both dart tops to the mirrored
                            ' side height, keeping the top edge level across all three panels.
                            SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                            CfTopPt.Y = SsTopPt.Y
                            RDartMidPt.Y = SsTopPt.Y
                            RDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
                    'No Waist
            End Select

        End If

        ' Only closures 5 and 16 move the side corner; the dart tops stay fixed.
        Select Case udtStyle.LClosure
            Case 5, 16
                Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, SsTopPt)
        End Select

        ' Center panel waist marking, CF to RDart1. gdFWaistLength still covers CF to side.
        Call DrawMarkings(CfWaistPt, RDart1)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        ' Center panel outline: the first dart edge and the top up to its dart top.
        Call AddLineBP(RDart1, RDartMidPt)
        Call AddLineBP(CfTopPt, RDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(CfMidPt, FMidPt)
        End Select

        ' Closure 3 and sloped drops draw the center-front edge with AddLineBP. Otherwise it is a
        ' marking extended SeamAll past CfTopPt.
        Select Case udtStyle.LClosure
            Case 3
                Call AddLineBP(CfWaistPt, CfTopPt)
            Case Else
                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                    Call AddLineBP(CfWaistPt, CfTopPt)
                Else
                    dpP1.X = CfTopPt.X
                    dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                    Call DrawMarkings(CfWaistPt, dpP1)
                End If
        End Select

        ' The middle panel, between RDart1 and RDart2, is drawn on layer 109.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        Call DrawMarkings(RDart1, RDart2)
        Call AddLineBP(RDart1, RDartMidPt)
        ' The middle panel's top joins the two dart tops.
        Call AddLineBP(RDartMidPt, RDart2MidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                ' For LWaist 3 or 10, the middle panel's marking runs between the two dart mid
                ' points.
                Call DrawMarkings(FMidPt, FMid2Pt)
        End Select

        ' The second dart edge closes the middle panel on layer 109.
        Call AddLineBP(RDart2, RDart2MidPt)

        ' The side panel, from RDart2 to the side seam, is drawn on layer 110.
        gActiveCAD.SetLayer(-1, 110)
        gActiveCAD.SetColor(-1, colLSSFront)

        Call DrawMarkings(RDart2, FSideWaist)

        ' Side seam handling matches the other fronts: placket lines, closures 5 and 16, closure
        ' 15 as a marking, or a segment drawn with AddLineBP.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dpP0.X = FSideWaist.X - SsSeamAllow
                dpP0.Y = FSideWaist.Y
                Call AddLineBP(dpP0, SsTopPt)

                dpP1.X = FSideWaist.X - (SsSeamAllow / 2)
                dpP1.Y = FSideWaist.Y

                Call Locate(SsTopPt, CfTopPt, SsSeamAllow / 2, P0)
                Call DrawMarkings(P0, dpP1)
                Call Locate(SsTopPt, CfTopPt, SsSeamAllow, P0)
                Call DrawMarkings(FSideWaist, P0)
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                        Call AddLineBP(dpP0, SsTopPt)
                        Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                        Call AddLineBP(FSideWaist, dpP0)
                        Call Locate(SsTopPt, CfTopPt, SsSeamAllow, dpP0)
                        Call DrawMarkings(FSideWaist, dpP0)
                    Case 15
                        Call DrawMarkings(FSideWaist, SsTopPt)
                    Case Else
                        Call AddLineBP(FSideWaist, SsTopPt)
                End Select
        End Select

        ' The side panel's top meets the middle panel at RDart2's top point.
        Call AddLineBP(SsTopPt, RDart2MidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(SsMidPt, FMid2Pt)
        End Select

        ' The RDart2 edge is repeated on layer 110 so the side panel is closed on its own layer.
        Call AddLineBP(RDart2, RDart2MidPt)

        ' Restores the center layer and colour for the caller.
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSkirtTenGoredFrontCasing. Its center panel is on 112, the middle
    ''' panel between LDart1 and LDart2 on 113 and the side panel on 114, and it restores 112 at the
    ''' end. Dart tops turn with -gdRAngle, and the side corner moves only for Side Placket. Like
    ''' the front, it has no giGarmentType branch.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredBackCasing(ByRef CbWaistPt As Point2d,
                                           ByRef BSideWaist As Point2d,
                                           ByRef LDart1 As Point2d,
                                           ByRef LDart2 As Point2d,
                                           ByRef BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        ' ButtonWidth is counted once here. Example: 0.5 + 0.375 + 0.625 = 1.5 with ButtonWidth
        ' 0.5 and SeamAll 0.625.
        If udtStyleText.LStyle = "Side Placket" Then SsSeamAllow = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        ' Same band-height table. LWaist 4 leaves dWaistHeight as set earlier.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth

                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            Case 4
                'No Waist
        End Select

        ' Sloped back: CbTopPt turns with +gdRAngle, and the side corner and both dart tops with
        ' -gdRAngle.
        If udtSetting.CbDrop <> udtSetting.SsDrop Then

            Call Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            Call LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)

            Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

            Call Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
            Call LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)

            Call Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
            Call LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)

            Select Case udtStyle.LWaist
                Case 3
                    Call LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    Call LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    ' BMidPt and BMid2Pt sit halfway up each dart edge for LWaist 3, or 0.5 along
                    ' it for LWaist 10.
                    Call LocateMid(LDart1, LDartMidPt, BMidPt)
                    Call LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                Case 10
                    Call Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Call Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Call Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Call Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            Call LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Call Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
                    'No Waist
            End Select
        Else

            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight

            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight

            ' Level drops offset both back dart tops by dWaistHeight in Y.
            LDartMidPt.X = LDart1.X
            LDartMidPt.Y = LDart1.Y + dWaistHeight

            LDart2MidPt.X = LDart2.X
            LDart2MidPt.Y = LDart2.Y + dWaistHeight

            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + (dWaistHeight / 2)

                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                    ' Both back dart mid points take CbWaistPt's Y, keeping the three panel
                    ' markings level.
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                Case 10
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + 0.5

                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + 0.5

                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + 0.5

                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + 0.5

                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = BFacingPt.X
                            SsTopPt.Y = BFacingPt.Y + ((BSideWaist.Y - BFacingPt.Y) * 2)
                            ' The fitted facing levels CbTopPt and both dart tops with the
                            ' mirrored side corner.
                            CbTopPt.Y = SsTopPt.Y
                            LDartMidPt.Y = SsTopPt.Y
                            LDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
                    'No Waist
            End Select

        End If

        ' Side Placket moves the side corner before drawing; other styles leave it.
        If udtStyleText.LStyle = "Side Placket" Then Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, SsTopPt)

        ' Center panel waist marking, CB to LDart1. gdBWaistLength is always set here.
        Call DrawMarkings(CbWaistPt, LDart1)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        Call AddLineBP(LDart1, LDartMidPt)
        Call AddLineBP(CbTopPt, LDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(CbMidPt, BMidPt)
        End Select

        ' Closure 4 and sloped drops draw the center-back edge with AddLineBP. Otherwise it is a
        ' marking extended SeamAll past CbTopPt.
        Select Case udtStyle.LClosure
            Case 4
                Call AddLineBP(CbWaistPt, CbTopPt)
            Case Else
                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                    Call AddLineBP(CbWaistPt, CbTopPt)
                Else
                    dpP1.X = CbTopPt.X
                    dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                    Call DrawMarkings(CbWaistPt, dpP1)
                End If
        End Select

        ' The middle panel between the two back darts goes on layer 113.
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        Call DrawMarkings(LDart1, LDart2)

        Call AddLineBP(LDart2, LDart2MidPt)
        ' The middle panel's top joins the two dart tops.
        Call AddLineBP(LDart2MidPt, LDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(BMidPt, BMid2Pt)
        End Select

        ' The LDart1 edge is repeated here to close the middle panel on layer 113.
        Call AddLineBP(LDart1, LDartMidPt)

        ' The side panel from LDart2 to the side seam goes on layer 114.
        gActiveCAD.SetLayer(-1, 114)
        gActiveCAD.SetColor(-1, colLSSBack)

        Call DrawMarkings(LDart2, BSideWaist)

        ' The placket draws out SsSeamAllow in positive X, with a fold marking at half that width.
        If udtStyleText.LStyle = "Side Placket" Then

            dpP0.X = BSideWaist.X + SsSeamAllow
            dpP0.Y = BSideWaist.Y
            Call AddLineBP(dpP0, SsTopPt)

            Call Locate(SsTopPt, CbTopPt, SsSeamAllow / 2, P0)
            dpP1.X = BSideWaist.X + (SsSeamAllow / 2)
            dpP1.Y = BSideWaist.Y
            Call DrawMarkings(P0, dpP1)

            Call Locate(SsTopPt, CbTopPt, SsSeamAllow, P0)
            Call DrawMarkings(BSideWaist, P0)
        Else
            Select Case udtStyle.LClosure
                Case 15
                    Call DrawMarkings(BSideWaist, SsTopPt)
                Case Else
                    Call AddLineBP(BSideWaist, SsTopPt)
            End Select
        End If

        ' The side panel's top meets the middle panel at LDart2's top point.
        Call AddLineBP(SsTopPt, LDart2MidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(SsMidPt, BMid2Pt)
        End Select

        Call AddLineBP(LDart2, LDart2MidPt)

        ' Restores the back center layer and colour.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

    End Sub

    ''' <summary>
    ''' Front band for pants. With giGarmentType 5 it only joins the waist through a straight
    ''' segment or the Empire routines, plus JumpsuitFrontWaistDarts. Otherwise it builds the band
    ''' like the skirt front, with three differences: Palazzo forces the sloped construction, No Ss
    ''' Boyfriend draws no side edge, and the center-front edge is always drawn with AddLineBP.
    ''' </summary>
    Friend Sub DrawPantsFrontCasing(ByRef CfWaistPt As Point2d,
                                    ByRef FSideWaist As Point2d,
                                    ByRef FSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0. Closures 5 and 16 get 2,
                ' other cases 0.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        ' This branch skips the band code, so module points and dWaistHeight keep their earlier
        ' values.
        If giGarmentType = 5 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                Case 3
                    If udtStyleText.LStyle = "Side Panel" Then
                        Call EmpireSidePanelFront(CfWaistPt, FSideWaist)
                    Else
                        ' Pants have no Cabana branch; every non-Side-Panel style uses
                        ' EmpireFront.
                        Call EmpireFront(CfWaistPt)
                    End If
            End Select

            ' Front torso darts are added for any ULength unless the style is Side Panel.
            If udtStyle.NumFTorsoDarts > 0 And
               udtStyleText.LStyle <> "Side Panel" Then
                Call JumpsuitFrontWaistDarts(CfWaistPt)
            End If

        Else
            ' Same wrap table as the skirt front. Example: FDartPosition 1.5 gives 1.5, 3 for
            ' Petal, or 5.
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    Select Case udtStyleText.SkirtWrapShape
                        Case "Diagonal", "Rounded", "Scalloped", "Curved"
                            FExtension = udtSetting.FDartPosition
                        Case "Petal"
                            FExtension = udtSetting.FDartPosition * 2
                        Case Else
                            FExtension = (udtSetting.FDartPosition * 2) + 2
                    End Select
                    gdFHemlineExt = 0
                Case Else
                    FExtension = 0
                    gdFHemlineExt = 0
            End Select

            ' Same band-height table. LWaist 4 keeps an earlier dWaistHeight.
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                Case 4
                    'No Waist
            End Select

            ' Palazzo takes the turned-corner construction even when the drops are equal.
            If udtSetting.CfDrop <> udtSetting.SsDrop Or
               udtStyleText.LStyle = "Palazzo" Then

                Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

                Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

                Select Case udtStyle.LWaist
                    Case 3
                        ' LWaist 3 mid points split the turned edges; LWaist 10 puts them 0.5
                        ' along.
                        Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)

                    Case 10
                        Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)

                    Case 5
                        ' LWaist 5 moves the side corner 1 toward negative X, except for Side
                        ' Panel.
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = FSideWaist.X
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                        End Select

                        SsTopPt.Y = FSideWaist.Y + dWaistHeight

                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' Fitted facing: CfTopPt is placed 2 × FacingWidth from CfWaistPt
                                ' at twice the CalcAngle result. Then SsTopPt is located LegLength
                                ' from CfTopPt, using the turned SsTopPt as direction.
                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select

                    Case 4
                        'No Waist
                End Select

            Else

                ' Level drops without Palazzo: both corners are offset by dWaistHeight in Y.
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight

                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight

                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                        ' On pants, only LWaist 3 adds FExtension and uses half the band height.
                        ' LWaist 10 marks at a fixed 0.5 with no offset. The skirt front treats
                        ' the two codes alike.
                        CfMidPt.X = CfWaistPt.X + FExtension
                        CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)
                    Case 10
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5

                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = FSideWaist.X
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                        End Select

                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = FFacingPt.X
                                ' Mirrors FFacingPt across the side waist level, then levels
                                ' CfTopPt to it.
                                SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                                CfTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select

            End If

            ' Closure 2 on level drops draws at X = FExtension as an absolute coordinate, from the
            ' top edge's Y to the waist's Y. Palazzo can still reach this branch.
            If udtSetting.CfDrop = udtSetting.SsDrop Then
                Select Case udtStyle.LClosure
                    Case 2
                        dpP0.X = FExtension
                        dpP0.Y = CfTopPt.Y
                        Call AddLineBP(CfTopPt, dpP0)

                        dpP0.X = FExtension
                        dpP0.Y = CfTopPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, dpP1)
                End Select
            End If

            ' Closures 5 and 16 move the side corner by a negative SsSeamAllow before any drawing.
            Select Case udtStyle.LClosure
                Case 5, 16
                    Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, SsTopPt)
            End Select

            ' The waist seam is a marking, and gdFWaistLength is refreshed for every style here.
            Call DrawMarkings(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' No Ss Boyfriend draws nothing at the side seam, leaving the top edge and waist
            ' marking to meet there.
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                Select Case udtStyleText.LStyle
                    Case "One Seam"
                        ' Reads the numeric udtStyle.WaistFit. WaistFit 3 adds a marking SeamAll
                        ' beyond the top edge, and only when SeamAll is positive.
                        Select Case udtStyle.WaistFit
                            Case 1, 2
                                Call AddLineBP(FSideWaist, SsTopPt)
                            Case 3
                                If udtSetting.SeamAll > 0 Then
                                    dpP0.X = CfTopPt.X
                                    dpP0.Y = CfTopPt.Y + udtSetting.SeamAll

                                    dpP1.X = SsTopPt.X
                                    dpP1.Y = SsTopPt.Y + udtSetting.SeamAll

                                    Call DrawMarkings(dpP0, dpP1)
                                End If
                        End Select
                    Case "Side Placket"
                        ' Pants placket lines stay axis-aligned. There is a marking straight from
                        ' the waist level to SsTopPt, an outer edge at X = FSideWaist.X −
                        ' SsSeamAllow, a fold marking at half that offset, and a top segment out
                        ' to the outer edge.
                        dpP0.X = SsTopPt.X
                        dpP0.Y = FSideWaist.Y
                        Call DrawMarkings(dpP0, SsTopPt)

                        dpP0.X = FSideWaist.X - SsSeamAllow
                        dpP0.Y = FSideWaist.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = SsTopPt.Y
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = FSideWaist.X - (SsSeamAllow / 2)
                        dpP0.Y = FSideWaist.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = SsTopPt.Y
                        Call DrawMarkings(dpP0, dpP1)

                        ' The top segment closes the placket from SsTopPt out to the outer edge's
                        ' X.
                        dpP0.X = FSideWaist.X - SsSeamAllow
                        dpP0.Y = SsTopPt.Y
                        Call AddLineBP(SsTopPt, dpP0)
                    Case Else
                        Select Case udtStyle.LClosure
                            Case 5, 16
                                ' Closures 5 and 16: the outer edge and extended waist are drawn
                                ' with AddLineBP, and the original seam stays as a marking, as in
                                ' the skirt front.
                                Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                                Call AddLineBP(dpP0, SsTopPt)
                                Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                                Call AddLineBP(FSideWaist, dpP0)
                                Call Locate(SsTopPt, CfTopPt, SsSeamAllow, dpP0)
                                Call DrawMarkings(FSideWaist, dpP0)
                            Case 15
                                Call DrawMarkings(FSideWaist, SsTopPt)
                            Case Else
                                Call AddLineBP(FSideWaist, SsTopPt)
                        End Select
                End Select
            End If

            ' The top edge is always drawn with AddLineBP, even for No Ss Boyfriend.
            Call AddLineBP(CfTopPt, SsTopPt)

            ' Pants draw one mid marking for LWaist 3 or 10, with no second 0.5 line and no circle
            ' marking.
            Select Case udtStyle.LWaist
                Case 3
                    Call DrawMarkings(CfMidPt, SsMidPt)
                Case 10
                    Call DrawMarkings(CfMidPt, SsMidPt)
            End Select

            ' The center-front edge is drawn with AddLineBP for every closure and drop.
            Call AddLineBP(CfWaistPt, CfTopPt)
        End If

    End Sub

    ''' <summary>
    ''' Back band for pants, like the skirt back. Its differences: WildCut or Palazzo forces the
    ''' sloped construction, No Ss Boyfriend draws no side edge, and the center-back edge is always
    ''' drawn with AddLineBP. With giGarmentType 5 it joins the waist or calls the Empire back
    ''' routines and JumpsuitBackWaistDarts.
    ''' </summary>
    Friend Sub DrawPantsBackCasing(ByRef CbWaistPt As Point2d,
                                   ByRef BSideWaist As Point2d,
                                   ByRef BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0. Closures 5 and 16 get 0 on
                ' the back.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 0
                End Select
        End Select

        ' This branch bypasses the band code, so the band's module points keep earlier values.
        If giGarmentType = 5 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CbWaistPt, BSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
                Case 3
                    If udtStyleText.LStyle = "Side Panel" Then
                        Call EmpireSidePanelBack(CbWaistPt, BSideWaist)
                    Else
                        Call EmpireBack(CbWaistPt)
                    End If
            End Select

            ' Back darts are added unless the style is Side Panel.
            If udtStyle.NumBTorsoDarts > 0 And
               udtStyleText.LStyle <> "Side Panel" Then
                Call JumpsuitBackWaistDarts(CbWaistPt)
            End If

        Else

            'This has to be here, because it cannot be in the back seam formula
            'since it is located in the shared code
            Select Case udtStyle.LWaist
                ' Same band-height table. LWaist 4 leaves dWaistHeight unchanged.
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                Case 4
                    'No Waist
            End Select

            ' WildCut or Palazzo also takes the turned construction, even with level drops.
            If udtSetting.CbDrop <> udtSetting.SsDrop Or
               udtStyle.WildCut = True Or
               udtStyleText.LStyle = "Palazzo" Then

                ' Back signs are reversed: CbTopPt turns with +gdRAngle and the side corner with
                ' -gdRAngle.
                Call Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                Call LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)

                Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

                Select Case udtStyle.LWaist
                    Case 3
                        Call LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    Case 10
                        Call Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Case 5
                        ' LWaist 5 moves the side corner 1 toward positive X on this path, with no
                        ' Side Panel exception.
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                ' Fitted back facing: CbTopPt is placed from the doubled CalcAngle
                                ' result, then SsTopPt is set LegLength from it, using the turned
                                ' SsTopPt as direction.
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                Call LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Call Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                        'No Waist
                End Select

            Else

                ' Level drops: both back corners are offset by dWaistHeight in Y.
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight

                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight

                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + (dWaistHeight / 2)

                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)
                    ' LWaist 10 marks at a fixed 0.5; only LWaist 3 uses half the band height.
                    Case 10
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5

                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = BSideWaist.X
                            Case Else
                                SsTopPt.X = BSideWaist.X + 1
                        End Select

                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = BFacingPt.X
                                ' Mirrors BFacingPt across the side waist level and levels CbTopPt
                                ' to it.
                                SsTopPt.Y = BFacingPt.Y + ((BSideWaist.Y - BFacingPt.Y) * 2)
                                CbTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select

            End If

            ' Side Placket moves the side corner by a negative SsSeamAllow along the top edge.
            If udtStyleText.LStyle = "Side Placket" Then Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, SsTopPt)

            Call DrawMarkings(CbWaistPt, BSideWaist)

            ' gdBWaistLength is skipped for Side Panel.
            If udtStyleText.LStyle <> "Side Panel" Then
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            End If

            ' No Ss Boyfriend skips every side-edge variant, placket included.
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    ' The placket outer edge starts SsSeamAllow in positive X from BSideWaist,
                    ' with a fold marking at half that width.
                    dpP0.X = BSideWaist.X + SsSeamAllow
                    dpP0.Y = BSideWaist.Y
                    Call AddLineBP(dpP0, SsTopPt)

                    Call Locate(SsTopPt, CbTopPt, SsSeamAllow / 2, P0)
                    dpP1.X = BSideWaist.X + (SsSeamAllow / 2)
                    dpP1.Y = BSideWaist.Y
                    Call DrawMarkings(P0, dpP1)

                    Call Locate(SsTopPt, CbTopPt, SsSeamAllow, P0)
                    Call DrawMarkings(BSideWaist, P0)
                Else
                    Select Case udtStyle.LClosure
                        Case 15
                            ' Closure 15 draws the side as a marking, except for Boxers.
                            If udtStyleText.LStyle = "Boxers" Then
                                Call AddLineBP(BSideWaist, SsTopPt)
                            Else
                                Call DrawMarkings(BSideWaist, SsTopPt)
                            End If
                        Case Else
                            Call AddLineBP(BSideWaist, SsTopPt)
                    End Select
                End If
            End If

            Call AddLineBP(CbTopPt, SsTopPt)

            ' One mid marking for LWaist 3 or 10, with no second line.
            Select Case udtStyle.LWaist
                Case 3
                    Call DrawMarkings(CbMidPt, SsMidPt)
                Case 10
                    Call DrawMarkings(CbMidPt, SsMidPt)
            End Select

            ' The center-back edge is drawn with AddLineBP for every closure and drop.
            Call AddLineBP(CbWaistPt, CbTopPt)
        End If
    End Sub

    ''' <summary>
    ''' Pants front band split into a center panel on layer 108, ending at RDart1, and a side panel
    ''' on 109, starting at LDart1. Two dart points are passed, so the panels can leave a gap
    ''' between them. LDart1 has no ByRef, so it is passed ByVal. With giGarmentType 5 it joins the
    ''' waist or calls EmpirePrincessFront, then adds darts except for Princess and Side Panel.
    ''' </summary>
    Friend Sub DrawPantsGoredFrontCasing(ByRef CfWaistPt As Point2d,
                                         ByRef FSideWaist As Point2d,
                                         ByRef RDart1 As Point2d,
                                         LDart1 As Point2d,
                                         ByRef FSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0. Closures 5 and 16 get 2.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        If giGarmentType = 5 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CfWaistPt, RDart1)
                    ' The side-panel waist segment, FSideWaist to RDart1, goes on layer 109 before
                    ' 108 is restored.
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)
                    Call AddLineBP(FSideWaist, RDart1)
                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
                Case 3
                    Call EmpirePrincessFront(CfWaistPt)

            End Select

            ' Front torso darts are skipped for Princess and Side Panel.
            If udtStyle.NumFTorsoDarts > 0 And
               udtStyleText.LStyle <> "Princess" And
               udtStyleText.LStyle <> "Side Panel" Then
                Call JumpsuitFrontWaistDarts(CfWaistPt)
            End If

        Else
            ' Same band-height table. LWaist 4 keeps the earlier dWaistHeight.
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                Case 4
                    'No Waist
            End Select

            ' On a sloped waist both dart tops, over RDart1 and LDart1, turn with +gdRAngle like
            ' the side corner.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

                Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

                Call Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                Call LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)

                Call Locate(LDart1, CfWaistPt, dWaistHeight, LDartMidPt)
                Call LinePt(LDart1, LDartMidPt, dWaistHeight, gdRAngle, LDartMidPt)

                Select Case udtStyle.LWaist
                    Case 3
                        Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        ' FMidPt is built only over RDart1. The side panel reuses it later, with
                        ' its X moved to the LDart1 top.
                        Call LocateMid(RDart1, RDartMidPt, FMidPt)

                    Case 10
                        Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Call Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Case 5
                        ' LWaist 5 moves only the side corner, 1 toward negative X.
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                        'No Waist
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight

                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight

                ' Level drops offset both dart tops by dWaistHeight in Y from their dart points.
                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight

                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight


                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                        ' FMidPt takes CfWaistPt's Y, so the center-panel marking runs level.
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                    Case 10
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5

                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5

                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5

                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = FFacingPt.X
                                SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                                CfTopPt.Y = SsTopPt.Y
                                RDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select
            End If

            ' Closures 5 and 16 move the side corner before drawing.
            Select Case udtStyle.LClosure
                Case 5, 16
                    Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, SsTopPt)
            End Select

            ' Center panel waist marking, CF to RDart1. gdFWaistLength spans CF to side.
            Call DrawMarkings(CfWaistPt, RDart1)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' Center panel outline over RDart1 and along the top to its dart top.
            Call AddLineBP(RDart1, RDartMidPt)
            Call AddLineBP(CfTopPt, RDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 10
                    Call DrawMarkings(CfMidPt, FMidPt)
            End Select

            ' The center-front edge is always drawn with AddLineBP on pants.
            Call AddLineBP(CfWaistPt, CfTopPt)

            ' The side panel, from LDart1 to the side seam, goes on layer 109.
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            Call DrawMarkings(LDart1, FSideWaist)

            ' Side seam variants match the other front casings.
            Select Case udtStyleText.LStyle
                Case "Side Placket"

                    dpP0.X = FSideWaist.X - SsSeamAllow
                    dpP0.Y = FSideWaist.Y
                    Call AddLineBP(dpP0, SsTopPt)

                    dpP1.X = FSideWaist.X - (SsSeamAllow / 2)
                    dpP1.Y = FSideWaist.Y

                    Call Locate(SsTopPt, CfTopPt, SsSeamAllow / 2, P0)
                    Call DrawMarkings(P0, dpP1)
                    Call Locate(SsTopPt, CfTopPt, SsSeamAllow, P0)
                    Call DrawMarkings(FSideWaist, P0)
                Case Else
                    Select Case udtStyle.LClosure
                        Case 5, 16
                            Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                            Call AddLineBP(dpP0, SsTopPt)
                            Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, dpP0)
                            Call AddLineBP(FSideWaist, dpP0)
                            Call Locate(SsTopPt, CfTopPt, SsSeamAllow, dpP0)
                            Call DrawMarkings(FSideWaist, dpP0)
                        Case 15
                            Call DrawMarkings(FSideWaist, SsTopPt)
                        Case Else
                            Call AddLineBP(FSideWaist, SsTopPt)
                    End Select
            End Select

            ' The side panel's top ends at the LDart1 top, not at the RDart1 top used by the
            ' center panel.
            Call AddLineBP(SsTopPt, LDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 10
                    ' FMidPt keeps the Y computed for the center panel and takes the LDart1 top's
                    ' X, so one mid point serves both panels' markings.
                    FMidPt.X = LDartMidPt.X
                    Call DrawMarkings(SsMidPt, FMidPt)
            End Select

            ' The LDart1 edge closes the side panel on layer 109.
            Call AddLineBP(LDart1, LDartMidPt)

            ' Restores the center layer and colour.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

        End If

    End Sub

    ''' <summary>
    ''' Pants back band split into a center panel on layer 112, ending at LDart1, and a side panel
    ''' on 113, starting at RDart1. Dart tops turn with -gdRAngle, and WildCut forces the turned
    ''' construction. RDart1 has no ByRef and is passed ByVal. With giGarmentType 5 it joins the
    ''' waist or calls EmpirePrincessBack, then adds darts except for Princess.
    ''' </summary>
    Friend Sub DrawPantsGoredBackCasing(ByRef CbWaistPt As Point2d,
                                        ByRef BSideWaist As Point2d,
                                        ByRef LDart1 As Point2d,
                                        RDart1 As Point2d,
                                        ByRef BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        ' ButtonWidth is counted once. Example: 0.5 + 0.375 + 0.625 = 1.5.
        If udtStyleText.LStyle = "Side Placket" Then SsSeamAllow = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        If giGarmentType = 5 Then
            Select Case udtStyle.ULength
                Case 1, 2
                    Call AddLineBP(CbWaistPt, LDart1)

                    ' The side-panel waist goes on layer 113, then 112 is restored.
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)
                    Call AddLineBP(LDart1, BSideWaist)

                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
                Case 3
                    Call EmpirePrincessBack(CbWaistPt)
            End Select

            ' Back darts are skipped only for Princess here.
            If udtStyle.NumBTorsoDarts > 0 And
               udtStyleText.LStyle <> "Princess" Then
                Call JumpsuitBackWaistDarts(CbWaistPt)
            End If

        Else
            ' Same band-height table. LWaist 4 leaves dWaistHeight unchanged.
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 10
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth

                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                Case 4
                    'No Waist
            End Select

            ' WildCut also takes the turned construction when the drops are equal.
            If udtSetting.CbDrop <> udtSetting.SsDrop Or
               udtStyle.WildCut = True Then

                Call Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                Call LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)

                Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

                Call Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                Call LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)

                ' Both back dart tops turn with -gdRAngle, the side corner's sign.
                Call Locate(RDart1, CbWaistPt, dWaistHeight, RDartMidPt)
                Call LinePt(RDart1, RDartMidPt, dWaistHeight, -gdRAngle, RDartMidPt)

                Select Case udtStyle.LWaist
                    Case 3
                        Call LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        Call LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        ' BMidPt is built over LDart1 only; the side panel later moves its X to
                        ' the RDart1 top.
                        Call LocateMid(LDart1, LDartMidPt, BMidPt)

                    Case 10
                        Call Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Call Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Call Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                Call LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Call Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                        'No Waist
                End Select
            Else

                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight

                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight

                ' Level drops offset both dart tops by dWaistHeight in Y.
                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight

                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight

                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + (dWaistHeight / 2)

                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                        ' BMidPt takes CbWaistPt's Y, keeping the marking level.
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)
                    Case 10
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5

                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5

                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + 0.5
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = BFacingPt.X
                                SsTopPt.Y = BFacingPt.Y + ((BSideWaist.Y - BFacingPt.Y) * 2)
                                CbTopPt.Y = SsTopPt.Y
                                LDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                        'No Waist
                End Select

            End If

            ' Side Placket moves the side corner before drawing.
            If udtStyleText.LStyle = "Side Placket" Then Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, SsTopPt)

            ' Center panel waist marking, CB to LDart1. gdBWaistLength spans CB to side for every
            ' style.
            Call DrawMarkings(CbWaistPt, LDart1)

            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

            ' Center panel outline at LDart1 and along the top to its dart top.
            Call AddLineBP(LDart1, LDartMidPt)
            Call AddLineBP(CbTopPt, LDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 10
                    Call DrawMarkings(CbMidPt, BMidPt)
            End Select

            ' The center-back edge is always drawn with AddLineBP.
            Call AddLineBP(CbWaistPt, CbTopPt)

            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, colLSBack)

            ' The side panel starts at RDart1 and is drawn on layer 113.
            Call DrawMarkings(RDart1, BSideWaist)

            ' The placket draws out SsSeamAllow in positive X, with a fold marking at half that
            ' width.
            If udtStyleText.LStyle = "Side Placket" Then

                dpP0.X = BSideWaist.X + SsSeamAllow
                dpP0.Y = BSideWaist.Y
                Call AddLineBP(dpP0, SsTopPt)

                Call Locate(SsTopPt, CbTopPt, SsSeamAllow / 2, P0)
                dpP1.X = BSideWaist.X + (SsSeamAllow / 2)
                dpP1.Y = BSideWaist.Y
                Call DrawMarkings(P0, dpP1)

                Call Locate(SsTopPt, CbTopPt, SsSeamAllow, P0)
                Call DrawMarkings(BSideWaist, P0)
            Else
                Select Case udtStyle.LClosure
                    Case 15
                        Call DrawMarkings(BSideWaist, SsTopPt)
                    Case Else
                        Call AddLineBP(BSideWaist, SsTopPt)
                End Select
            End If

            ' The side panel's top ends at the RDart1 top.
            Call AddLineBP(SsTopPt, RDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 10
                    ' Reuses BMidPt's Y with the RDart1 top's X for the side-panel marking.
                    BMidPt.X = RDartMidPt.X
                    Call DrawMarkings(SsMidPt, BMidPt)
            End Select

            ' The RDart1 edge closes the side panel's outline.
            Call AddLineBP(RDart1, RDartMidPt)

            ' Restores the back center layer and colour.
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

        End If

    End Sub

    ''' <summary>
    ''' Pants front band in three panels: center on 108, middle between the two darts on 110, and
    ''' side on 109. That is the reverse of the skirt's 109 and 110 order. It restores 108 at the
    ''' end. There is no giGarmentType branch, and the side edge is always drawn with AddLineBP,
    ''' with no placket or closure variants.
    ''' </summary>
    Friend Sub DrawPantsTenGoredFrontCasing(ByRef CfWaistPt As Point2d,
                                            ByRef FSideWaist As Point2d,
                                            ByRef RDart1 As Point2d,
                                            ByRef RDart2 As Point2d,
                                            ByRef FSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0. Here the value only moves
                ' the side corner for closures 5 and 16.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        ' Same band-height table. LWaist 4 keeps the earlier dWaistHeight.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4
                'No Waist
        End Select

        ' On a sloped waist all three top points beyond center front turn with +gdRAngle.
        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

            Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

            Call Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
            Call LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)

            Call Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
            Call LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)

            Select Case udtStyle.LWaist
                Case 3
                    Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    ' Mid points over each dart sit halfway up for LWaist 3, or 0.5 along the edge
                    ' for LWaist 10.
                    Call LocateMid(RDart1, RDartMidPt, FMidPt)
                    Call LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                Case 10
                    Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Call Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Call Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)

                Case 5
                    ' LWaist 5 moves only the side corner.
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
                    'No Waist
            End Select
        Else

            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight

            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight

            ' Level drops offset both dart tops by dWaistHeight in Y.
            RDartMidPt.X = RDart1.X
            RDartMidPt.Y = RDart1.Y + dWaistHeight

            RDart2MidPt.X = RDart2.X
            RDart2MidPt.Y = RDart2.Y + dWaistHeight

            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                    ' Both dart mid points take CfWaistPt's Y so the markings line up.
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                Case 10
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5

                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5

                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + 0.5

                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + 0.5
                Case 5
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FFacingPt.X
                            SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                            ' The fitted facing levels CfTopPt and both dart tops with the
                            ' mirrored side corner.
                            CfTopPt.Y = SsTopPt.Y
                            RDartMidPt.Y = SsTopPt.Y
                            RDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
                    'No Waist
            End Select
        End If

        ' Closures 5 and 16 move the side corner by a negative SsSeamAllow.
        Select Case udtStyle.LClosure
            Case 5, 16
                Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, SsTopPt)
        End Select

        ' Center panel waist marking, CF to RDart1. gdFWaistLength spans CF to side.
        Call DrawMarkings(CfWaistPt, RDart1)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        Call AddLineBP(RDart1, RDartMidPt)
        Call AddLineBP(CfTopPt, RDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(CfMidPt, FMidPt)
        End Select

        ' The center-front edge is always drawn with AddLineBP.
        Call AddLineBP(CfWaistPt, CfTopPt)

        ' The middle panel between RDart1 and RDart2 goes on layer 110.
        gActiveCAD.SetLayer(-1, 110)
        gActiveCAD.SetColor(-1, colLSSFront)

        Call DrawMarkings(RDart1, RDart2)
        Call AddLineBP(RDart1, RDartMidPt)
        ' The middle panel's top joins the two dart tops.
        Call AddLineBP(RDartMidPt, RDart2MidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(FMidPt, FMid2Pt)
        End Select

        Call AddLineBP(RDart2, RDart2MidPt)

        ' The side panel, RDart2 to the side seam, goes on layer 109.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        Call DrawMarkings(RDart2, FSideWaist)
        ' The side edge is always drawn with AddLineBP here, even for Side Placket or closure 15.
        Call AddLineBP(FSideWaist, SsTopPt)
        Call AddLineBP(SsTopPt, RDart2MidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(SsMidPt, FMid2Pt)
        End Select

        ' The RDart2 edge is repeated on layer 109 to close the side panel.
        Call AddLineBP(RDart2, RDart2MidPt)

        ' Restores the center layer and colour.
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub

    ''' <summary>
    ''' Pants back band in three panels: center on 112, middle between the two darts on 114, and
    ''' side on 113. That is the reverse of the skirt back's layer order. It restores 112 at the
    ''' end. WildCut forces the turned construction, and there is no giGarmentType branch.
    ''' </summary>
    Friend Sub DrawPantsTenGoredBackCasing(ByRef CbWaistPt As Point2d,
                                           ByRef BSideWaist As Point2d,
                                           ByRef LDart1 As Point2d,
                                           ByRef LDart2 As Point2d,
                                           ByRef BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        ' ButtonWidth is counted once. Example: 0.5 + 0.375 + 0.625 = 1.5.
        If udtStyleText.LStyle = "Side Placket" Then SsSeamAllow = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        ' Same band-height table. LWaist 4 leaves dWaistHeight unchanged.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth

                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            Case 4
                'No Waist
        End Select

        ' WildCut takes the turned construction even with level drops.
        If udtSetting.CbDrop <> udtSetting.SsDrop Or
           udtStyle.WildCut = True Then

            Call Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            Call LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)

            Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

            ' Both back dart tops turn with -gdRAngle, like the side corner.
            Call Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
            Call LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)

            Call Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
            Call LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)

            Select Case udtStyle.LWaist
                Case 3
                    Call LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    Call LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    ' Mid points over each dart sit halfway up for LWaist 3, or 0.5 along for
                    ' LWaist 10.
                    Call LocateMid(LDart1, LDartMidPt, BMidPt)
                    Call LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                Case 10
                    Call Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Call Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Call Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Call Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)

                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            Call LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Call Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
                    'No Waist
            End Select
        Else

            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight

            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight

            ' Level drops offset both dart tops by dWaistHeight in Y.
            LDartMidPt.X = LDart1.X
            LDartMidPt.Y = LDart1.Y + dWaistHeight

            LDart2MidPt.X = LDart2.X
            LDart2MidPt.Y = LDart2.Y + dWaistHeight

            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + (dWaistHeight / 2)

                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                    ' Both dart mid points take CbWaistPt's Y.
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)

                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + (dWaistHeight / 2)
                Case 10
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + 0.5

                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + 0.5

                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + 0.5

                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + 0.5

                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = BFacingPt.X
                            SsTopPt.Y = BFacingPt.Y + ((BSideWaist.Y - BFacingPt.Y) * 2)
                            ' The fitted facing levels CbTopPt and both dart tops with the
                            ' mirrored side corner.
                            CbTopPt.Y = SsTopPt.Y
                            LDartMidPt.Y = SsTopPt.Y
                            LDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
                    'No Waist
            End Select
        End If

        ' Side Placket moves the side corner before drawing.
        If udtStyleText.LStyle = "Side Placket" Then Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, SsTopPt)

        ' Center panel waist marking, CB to LDart1. gdBWaistLength spans CB to side.
        Call DrawMarkings(CbWaistPt, LDart1)

        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        Call AddLineBP(LDart1, LDartMidPt)
        Call AddLineBP(CbTopPt, LDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(CbMidPt, BMidPt)
        End Select

        ' The center-back edge is always drawn with AddLineBP.
        Call AddLineBP(CbWaistPt, CbTopPt)

        ' The middle panel between LDart1 and LDart2 goes on layer 114.
        gActiveCAD.SetLayer(-1, 114)
        gActiveCAD.SetColor(-1, colLSSBack)

        Call DrawMarkings(LDart1, LDart2)
        Call AddLineBP(LDart2, LDart2MidPt)
        ' The middle panel's top joins the two dart tops.
        Call AddLineBP(LDart2MidPt, LDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(BMidPt, BMid2Pt)
        End Select

        Call AddLineBP(LDart1, LDartMidPt)

        ' The side panel, LDart2 to the side seam, goes on layer 113.
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        Call DrawMarkings(LDart2, BSideWaist)
        ' Side Placket draws out SsSeamAllow in positive X; otherwise closure 15 draws the side as
        ' a marking, and anything else uses AddLineBP.
        If udtStyleText.LStyle = "Side Placket" Then

            dpP0.X = BSideWaist.X + SsSeamAllow
            dpP0.Y = BSideWaist.Y
            Call AddLineBP(dpP0, SsTopPt)

            Call Locate(SsTopPt, CbTopPt, SsSeamAllow / 2, P0)
            dpP1.X = BSideWaist.X + (SsSeamAllow / 2)
            dpP1.Y = BSideWaist.Y
            Call DrawMarkings(P0, dpP1)

            Call Locate(SsTopPt, CbTopPt, SsSeamAllow, P0)
            Call DrawMarkings(BSideWaist, P0)
        Else
            Select Case udtStyle.LClosure
                Case 15
                    Call DrawMarkings(BSideWaist, SsTopPt)
                Case Else
                    Call AddLineBP(BSideWaist, SsTopPt)
            End Select
        End If

        ' The side panel's top meets the middle panel at the LDart2 top.
        Call AddLineBP(SsTopPt, LDart2MidPt)

        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(SsMidPt, BMid2Pt)
        End Select

        Call AddLineBP(LDart2, LDart2MidPt)

        ' Restores the back center layer and colour.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

    End Sub

    ''' <summary>
    ''' Front waistband as a separate piece on layer 109, labelled "Front Waistband". The waist edge
    ''' is drawn with AddLineBP instead of as a marking, and there are no style or closure variants
    ''' at the side seam. It leaves layer 109 and colLSFront active on return, and it resets
    ''' FExtension to 0 for later readers.
    ''' </summary>
    Friend Sub DrawDetachedFrontCasing(ByRef CfWaistPt As Point2d,
                                       ByRef FSideWaist As Point2d,
                                       ByRef FSideHip As Point2d)

        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        ' The layer is set at the start and not restored, so the caller inherits layer 109.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        ' Zeroing FExtension keeps the mid marking on the center-front line. It also changes what
        ' DrawPocketCasing reads if that runs afterwards.
        FExtension = 0

        ' Same band-height table. LWaist 4 keeps the earlier dWaistHeight.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4
                'No Waist
        End Select

        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            ' On a sloped waist the corners turn as on the attached front: -gdRAngle at center
            ' front, +gdRAngle at the side.
            Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

            Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

            Select Case udtStyle.LWaist
                Case 3
                    Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)

                Case 10
                    Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)

                Case 5
                    ' LWaist 5 moves the side corner 1 toward negative X, except for Side Panel.
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                    End Select

                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Fitted facing: CfTopPt comes from the doubled CalcAngle result, and
                            ' SsTopPt is placed LegLength from it.
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select

                Case 4
                    'No Waist
            End Select
        Else

            ' Level drops: both corners are offset by dWaistHeight in Y.
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight

            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight

            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                    ' FExtension is 0 here, so this offset adds nothing.
                    CfMidPt.X = CfWaistPt.X + FExtension
                    CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)
                Case 10
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5

                    ' LWaist 10 marks at a fixed 0.5 from the waist.
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5

                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                    End Select

                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors FFacingPt across the side waist level and levels CfTopPt.
                            SsTopPt.X = FFacingPt.X
                            SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                            CfTopPt.Y = SsTopPt.Y
                    End Select
                Case 4
                    'No Waist
            End Select
        End If

        ' Closure 2 draws at X = FExtension, which is 0 in this routine, as an absolute
        ' coordinate.
        If udtSetting.CfDrop = udtSetting.SsDrop Then
            Select Case udtStyle.LClosure
                Case 2
                    dpP0.X = FExtension
                    dpP0.Y = CfTopPt.Y
                    Call AddLineBP(CfTopPt, dpP0)

                    dpP0.X = FExtension
                    dpP0.Y = CfTopPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    Call AddLineBP(dpP0, dpP1)
            End Select
        End If

        ' The waist, side and top edges are all drawn with AddLineBP, closing the piece without
        ' markings.
        Call AddLineBP(CfWaistPt, FSideWaist)
        Call AddLineBP(FSideWaist, SsTopPt)

        Call AddLineBP(CfTopPt, SsTopPt)

        ' One mid marking for LWaist 3 or 10.
        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(CfMidPt, SsMidPt)
        End Select

        Call AddLineBP(CfWaistPt, CfTopPt)

        ' The label point sits 1 in X from the side waist and 1 in negative Y from the top edge.
        dpP0.X = FSideWaist.X + 1
        dpP0.Y = CfTopPt.Y - 1

        ' gsPieceName is set before DrawText, which gets the point and the layer number in use.
        gsPieceName = "Front Waistband"
        Call DrawText(dpP0, 109)

    End Sub

    ''' <summary>
    ''' Back waistband as a separate piece on layer 113, labelled "Back Waistband". It moves SsTopPt
    ''' for Side Placket and draws the placket lines. It leaves layer 113 and colLSBack active on
    ''' return.
    ''' </summary>
    Friend Sub DrawDetachedBackCasing(ByRef CbWaistPt As Point2d,
                                      ByRef BSideWaist As Point2d,
                                      ByRef BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        ' ButtonWidth is counted once. Example: 0.5 + 0.375 + 0.625 = 1.5.
        If udtStyleText.LStyle = "Side Placket" Then SsSeamAllow = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        ' The layer is set at the start and not restored.
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        ' Same band-height table. LWaist 4 keeps the earlier dWaistHeight.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth

                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            Case 4
                'No Waist
        End Select

        If udtSetting.CbDrop <> udtSetting.SsDrop Then

            ' Back signs: CbTopPt turns with +gdRAngle and the side corner with -gdRAngle.
            Call Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            Call LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)

            Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

            Select Case udtStyle.LWaist
                Case 3
                    Call LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    Call LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                Case 10
                    Call Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Call Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)

                Case 5
                    ' LWaist 5 moves the side corner 1 toward positive X on this path.
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            ' Fitted back facing: CbTopPt comes from the doubled CalcAngle result,
                            ' and SsTopPt is placed LegLength from it.
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            Call LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Call Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
                    'No Waist
            End Select

        Else

            ' Level drops: both corners are offset by dWaistHeight in Y.
            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight

            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight

            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + (dWaistHeight / 2)

                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + (dWaistHeight / 2)
                ' LWaist 10 marks at a fixed 0.5 from the waist.
                Case 10
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + 0.5

                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + 0.5

                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = BSideWaist.X
                        Case Else
                            SsTopPt.X = BSideWaist.X + 1
                    End Select

                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors BFacingPt across the side waist level and levels CbTopPt.
                            SsTopPt.X = BFacingPt.X
                            SsTopPt.Y = BFacingPt.Y + ((BSideWaist.Y - BFacingPt.Y) * 2)
                            CbTopPt.Y = SsTopPt.Y
                    End Select
                Case 4
                    'No Waist
            End Select
        End If

        ' On the detached back, SsTopPt moves for Side Placket on both paths.
        If udtStyleText.LStyle = "Side Placket" Then Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, SsTopPt)

        ' The waist edge is drawn with AddLineBP, so the band is its own closed piece.
        Call AddLineBP(CbWaistPt, BSideWaist)

        ' Placket lines match the attached back casings.
        If udtStyleText.LStyle = "Side Placket" Then

            dpP0.X = BSideWaist.X + SsSeamAllow
            dpP0.Y = BSideWaist.Y
            Call AddLineBP(dpP0, SsTopPt)

            Call Locate(SsTopPt, CbTopPt, SsSeamAllow / 2, P0)
            dpP1.X = BSideWaist.X + (SsSeamAllow / 2)
            dpP1.Y = BSideWaist.Y
            Call DrawMarkings(P0, dpP1)

            Call Locate(SsTopPt, CbTopPt, SsSeamAllow, P0)
            Call DrawMarkings(BSideWaist, P0)
        Else
            Select Case udtStyle.LClosure
                Case 15
                    Call DrawMarkings(BSideWaist, SsTopPt)
                Case Else
                    Call AddLineBP(BSideWaist, SsTopPt)
            End Select
        End If

        ' The top edge closes the piece between the two top corners.
        Call AddLineBP(CbTopPt, SsTopPt)

        ' One mid marking for LWaist 3 or 10.
        Select Case udtStyle.LWaist
            Case 3, 10
                Call DrawMarkings(CbMidPt, SsMidPt)
        End Select

        Call AddLineBP(CbWaistPt, CbTopPt)

        ' The label point is 1 in X from the center-back waist and 1 in negative Y from the top
        ' edge.
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbTopPt.Y - 1

        gsPieceName = "Back Waistband"
        Call DrawText(dpP0, 113)

    End Sub

    ''' <summary>
    ''' Front band for a pocket piece, built like the skirt front's band path but with no
    ''' garment-type, wrap, closure 2 or style-specific side handling. It reads FExtension as left
    ''' by an earlier routine and sets gdFWaistLength. The side edge is a marking for closure 15;
    ''' otherwise it is drawn with AddLineBP.
    ''' </summary>
    Friend Sub DrawPocketCasing(ByVal CfWaistPt As Point2d,
                                ByVal FSideWaist As Point2d,
                                ByVal FSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0. Here the value only moves
                ' the side corner for closures 5 and 16.
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        ' Same band-height table. LWaist 4 leaves dWaistHeight as set earlier.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4
                'No Waist
        End Select

        ' On a sloped waist the corners turn with -gdRAngle at center front and +gdRAngle at the
        ' side.
        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Call Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            Call LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)

            Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

            Select Case udtStyle.LWaist
                Case 3
                    Call LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    Call LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                Case 10
                    Call Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Call Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)

                Case 5
                    ' LWaist 5 moves the side corner 1 toward negative X, except for Side Panel.
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                    End Select

                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Fitted facing: CfTopPt comes from the doubled CalcAngle result, and
                            ' SsTopPt is placed LegLength from it.
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            Call LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Call Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
                    'No Waist
            End Select
        Else

            ' Level drops: both corners are offset by dWaistHeight in Y.
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight

            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight

            Select Case udtStyle.LWaist
                Case 3, 10
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + (dWaistHeight / 2)

                    ' FExtension is not set in this routine, so the offset is whatever the last
                    ' front or detached routine stored.
                    CfMidPt.X = CfWaistPt.X + FExtension
                    CfMidPt.Y = CfWaistPt.Y + (dWaistHeight / 2)

                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                    End Select

                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors FFacingPt across the side waist level and levels CfTopPt.
                            SsTopPt.X = FFacingPt.X
                            SsTopPt.Y = FFacingPt.Y + ((FSideWaist.Y - FFacingPt.Y) * 2)
                            CfTopPt.Y = SsTopPt.Y
                    End Select
                Case 4
                    'No Waist
            End Select

        End If

        ' Closures 5 and 16 move the side corner by a negative SsSeamAllow.
        Select Case udtStyle.LClosure
            Case 5, 16
                Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, SsTopPt)
        End Select

        ' The waist seam is a marking, and gdFWaistLength is refreshed.
        Call DrawMarkings(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        Select Case udtStyle.LClosure
            Case 15
                Call DrawMarkings(FSideWaist, SsTopPt)
            Case Else
                Call AddLineBP(FSideWaist, SsTopPt)
        End Select

        Call AddLineBP(CfTopPt, SsTopPt)

        ' LWaist 10 adds the second marking at 0.5 from the waist, as on the skirt front, but no
        ' circle marking.
        Select Case udtStyle.LWaist
            Case 3
                Call DrawMarkings(CfMidPt, SsMidPt)
            Case 10
                Call DrawMarkings(CfMidPt, SsMidPt)

                SsMidPt.X = FSideWaist.X
                SsMidPt.Y = FSideWaist.Y + 0.5
                CfMidPt.X = CfWaistPt.X
                CfMidPt.Y = CfWaistPt.Y + 0.5
                Call DrawMarkings(CfMidPt, SsMidPt)

        End Select

        Call AddLineBP(CfWaistPt, CfTopPt)
    End Sub

    ''' <summary>
    ''' Adds a side extension for a front button closure, offset 2 from the side seam. It draws a
    ''' line from FSideHip out to PZero, up to PWaist and PTop, and back to SsTopPt. On the sloped
    ''' path PTop is taken along the line toward CfTopPt, which this routine does not set, so a
    ''' front casing must run first.
    ''' </summary>
    Friend Sub FrontSideButtonClosure(ByVal CfWaistPt As Point2d,
                                      ByVal FSideWaist As Point2d,
                                      ByVal FSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#
        ' The front extension is a fixed 2, independent of ButtonWidth or SeamAll.
        SsSeamAllow = 2

        ' Only LWaist 3 and 10 give the extension a band height. Every other code uses 0, so PTop
        ' and PWaist coincide on the straight path.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0
        End Select

        ' This default corner is replaced on the sloped path below.
        SsTopPt.X = FSideWaist.X
        SsTopPt.Y = FSideWaist.Y + dWaistHeight

        Dim PTop As Point2d
        Dim PWaist As Point2d
        ' A HemlineSweep of 2 also takes the sloped construction, even with equal drops.
        If udtSetting.CfDrop <> udtSetting.SsDrop Or
           udtStyle.HemlineSweep = 2 Then
            Call Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)

            ' PTop lies a negative 2 along the SsTopPt to CfTopPt line, and PWaist a negative 2
            ' along the waist.
            Call Locate(SsTopPt, CfTopPt, -SsSeamAllow, PTop)
            Call Locate(FSideWaist, CfWaistPt, -SsSeamAllow, PWaist)
        Else
            ' Example: FSideWaist (12, 10) with LWaist 3 and WaistbandWidth 1 gives dWaistHeight
            ' 2, so PTop is (10, 12) and PWaist (10, 10).
            PTop.X = FSideWaist.X - SsSeamAllow
            PTop.Y = FSideWaist.Y + dWaistHeight

            PWaist.X = FSideWaist.X - SsSeamAllow
            PWaist.Y = FSideWaist.Y
        End If

        Dim PZero As Point2d
        ' With sweep 2, PZero is turned 2 off the hip using +gdRAngle. Otherwise it lies at
        ' PWaist's X and the hip's Y.
        If udtStyle.HemlineSweep = 2 Then
            Call Locate(FSideHip, FSideWaist, SsSeamAllow, PZero)
            Call LinePt(FSideHip, PZero, SsSeamAllow, gdRAngle, PZero)
        Else
            PZero.X = PWaist.X
            PZero.Y = FSideHip.Y
        End If

        ' The four segments run PWaist–PTop, PZero–PWaist, FSideHip–PZero and SsTopPt–PTop,
        ' closing the extension against the side seam.
        Call AddLineBP(PWaist, PTop)
        Call AddLineBP(PZero, PWaist)
        Call AddLineBP(FSideHip, PZero)
        Call AddLineBP(SsTopPt, PTop)

    End Sub

    ''' <summary>
    ''' Back counterpart of FrontSideButtonClosure with a 4-wide extension. A fold marking through
    ''' the midpoints splits it in half. PTop reads CbTopPt from an earlier back casing on the
    ''' sloped path.
    ''' </summary>
    Friend Sub BackSideButtonClosure(ByVal CbWaistPt As Point2d,
                                     ByVal BSideWaist As Point2d,
                                     ByVal BSideHip As Point2d)
        Dim SsSeamAllow As Double = 0.0#

        ' The back extension is a fixed 4, twice the front's 2, so the fold markings at its
        ' midpoints fall 2 from the side seam.
        SsSeamAllow = 4

        ' Only LWaist 3 and 10 give a band height; other codes use 0.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 10
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0
        End Select

        SsTopPt.X = BSideWaist.X
        SsTopPt.Y = BSideWaist.Y + dWaistHeight

        Dim PTop As Point2d
        Dim PWaist As Point2d
        If udtSetting.CbDrop <> udtSetting.SsDrop Or
           udtStyle.HemlineSweep = 2 Then
            ' Back signs: the side corner turns with -gdRAngle.
            Call Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            Call LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)

            ' PTop lies a negative 4 along the SsTopPt to CbTopPt line.
            Call Locate(SsTopPt, CbTopPt, -SsSeamAllow, PTop)
            Call Locate(BSideWaist, CbWaistPt, -SsSeamAllow, PWaist)
        Else
            ' On the straight path PTop is offset 4 in positive X, while PWaist is still located
            ' along the waist line.
            PTop.X = BSideWaist.X + SsSeamAllow
            PTop.Y = BSideWaist.Y + dWaistHeight

            Call Locate(BSideWaist, CbWaistPt, -SsSeamAllow, PWaist)
        End If

        Dim PZero As Point2d
        If udtStyle.HemlineSweep = 2 Then
            ' With sweep 2, PZero is turned 4 off the hip using -gdRAngle. Otherwise it takes
            ' PWaist's X at the hip's Y.
            Call Locate(BSideHip, BSideWaist, SsSeamAllow, PZero)
            Call LinePt(BSideHip, PZero, SsSeamAllow, -gdRAngle, PZero)
        Else
            PZero.X = PWaist.X
            PZero.Y = BSideHip.Y
        End If

        ' The outer edge runs straight from PZero to PTop, without a separate corner at PWaist.
        Call AddLineBP(PZero, PTop)
        Call AddLineBP(BSideHip, PZero)

        ' P0, P1 and P2 are the midpoints across the extension at hip, waist and top. Two markings
        ' join them into the fold line. Example: a 4 extension puts the fold 2 out.
        Call LocateMid(PZero, BSideHip, P0)
        Call LocateMid(BSideWaist, PWaist, P1)
        Call LocateMid(SsTopPt, PTop, P2)
        Call DrawMarkings(P0, P1)
        Call DrawMarkings(P2, P1)

        ' The top segment closes the extension from the band's side corner.
        Call AddLineBP(SsTopPt, PTop)

    End Sub

    ''' <summary>
    ''' Draws a placket extension along the whole front side seam, from waist to hem. The extension
    ''' is SsButtonOverlap wide, with a fold marking at half that width. It finishes at the hem with
    ''' a closing segment or with hemline seam lines, depending on extension and hem settings.
    ''' </summary>
    Friend Sub FrontSideseamPlacket(ByVal FSideWaist As Point2d,
                                    ByVal FSideHem As Point2d)

        ' These locals hide the module's P1 and P2, so this routine leaves the shared ones
        ' untouched.
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim SsButtonOverlap As Double

        ' Example: ButtonWidth 0.5 and SeamAll 0.625 give 0.5 × 2 + 0.375 + 0.625 = 2.0.
        SsButtonOverlap = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll

        ' HemAllowance becomes SeamAll when a hemline setting is positive, otherwise HemWidth.
        ' Garment type 6 reads PantsHemline and all others read HemlineTreatment.
        Select Case giGarmentType
            Case 6
                If udtStyle.PantsHemline > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If

            Case Else
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select

        ' P1 is the waist end of the outer edge, offset SsButtonOverlap in negative X.
        P1.X = FSideWaist.X - SsButtonOverlap
        P1.Y = FSideWaist.Y

        ' LWaist 1 or 12 and garment type 2 each add the waist segment. The two tests are
        ' independent, so both can fire.
        Select Case udtStyle.LWaist
            Case 1, 12
                Call AddLineBP(P1, FSideWaist)
        End Select

        If giGarmentType = 2 Then
            Call AddLineBP(P1, FSideWaist)
        End If

        ' P2 is turned SsButtonOverlap off the hem with +gdRAngle, so the outer edge follows the
        ' side seam's angle at the hem.
        Call Locate(FSideHem, FSideWaist, SsButtonOverlap, P2)
        Call LinePt(FSideHem, P2, SsButtonOverlap, gdRAngle, P2)
        Call AddLineBP(P1, P2)

        ' The fold marking runs from half the overlap at the waist to the midpoint between
        ' FSideHem and P2. Example: an overlap of 2.0 puts it 1.0 out at the waist.
        dpP0.X = FSideWaist.X - (SsButtonOverlap / 2)
        dpP0.Y = FSideWaist.Y
        Call LocateMid(FSideHem, P2, dpP1)
        Call DrawMarkings(dpP0, dpP1)

        ' A non-zero CfExtension, any hemline treatment or sweep 2 closes the hem with a straight
        ' segment.
        If udtSetting.CfExtension <> 0 Or
        udtStyle.HemlineTreatment > 0 Or
        udtStyle.HemlineSweep = 2 Then

            Call AddLineBP(FSideHem, P2)
        End If

        If udtSetting.CfExtension = 0 And
        udtStyle.HemlineSweep = 1 And
        udtSetting.SeamAll > 0 Then
            dpP0.X = FSideHem.X - SsButtonOverlap - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - SsButtonOverlap - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y - HemAllowance
            dpP1.X = FSideHem.X - SsButtonOverlap - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

    ''' <summary>
    ''' Back counterpart of FrontSideseamPlacket. It draws out in positive X, turns the hem end with
    ''' -gdRAngle, tests CbExtension, and always closes the hem with a straight segment for Briefs.
    ''' </summary>
    Friend Sub BackSideseamPlacket(ByVal BSideWaist As Point2d,
                                   ByVal BSideHem As Point2d)

        ' Local P1 and P2 hide the module fields of the same names.
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim SsButtonOverlap As Double

        ' Same overlap as the front. Example: ButtonWidth 0.5 and SeamAll 0.625 give 2.0.
        SsButtonOverlap = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll

        ' HemAllowance is chosen as on the front: SeamAll when the hemline setting is positive,
        ' otherwise HemWidth.
        Select Case giGarmentType
            Case 6
                If udtStyle.PantsHemline > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If

            Case Else
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select

        ' P1 is offset SsButtonOverlap in positive X from the side waist.
        P1.X = BSideWaist.X + SsButtonOverlap
        P1.Y = BSideWaist.Y

        ' P2 is turned the overlap width off the hem with -gdRAngle, the back's sign.
        Call Locate(BSideHem, BSideWaist, SsButtonOverlap, P2)
        Call LinePt(BSideHem, P2, SsButtonOverlap, -gdRAngle, P2)

        Select Case udtStyle.LWaist
            Case 1, 12
                Call AddLineBP(P1, BSideWaist)
        End Select

        If giGarmentType = 2 Then
            Call AddLineBP(P1, BSideWaist)
        End If

        Call AddLineBP(P1, P2)

        ' The fold marking runs at half the overlap from waist to hem.
        dpP0.X = BSideWaist.X + (SsButtonOverlap / 2)
        dpP0.Y = BSideWaist.Y
        Call LocateMid(BSideHem, P2, dpP1)
        Call DrawMarkings(dpP0, dpP1)

        ' Briefs always close the hem with a straight segment and never get hemline seam lines.
        Select Case udtStyleText.LStyle
            Case "Briefs"
                Call AddLineBP(BSideHem, P2)
            Case Else
                If udtSetting.CbExtension <> 0 Or
                   udtStyle.HemlineTreatment > 0 Or
                   udtStyle.HemlineSweep = 2 Then

                    Call AddLineBP(BSideHem, P2)
                End If

                ' As on the front, seam lines need no CbExtension, a sweep of 1 and a positive
                ' SeamAll. They sit SsButtonOverlap + SeamAll in positive X, HemAllowance deep.
                If udtSetting.CbExtension = 0 And
                    udtStyle.HemlineSweep = 1 And
                    udtSetting.SeamAll > 0 Then
                    dpP0.X = BSideHem.X + SsButtonOverlap + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = BSideHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = BSideHem.X
                    dpP0.Y = BSideHem.Y - HemAllowance
                    dpP1.X = BSideHem.X + SsButtonOverlap + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Draws a fixed front band, WaistbandWidth + 0.5 high, straight above a level waist, ignoring
    ''' LWaist, drops and closures. It adds two markings, at half the band and at 0.5, plus a circle
    ''' marking, and it resets FExtension and gdFHemlineExt to 0 for later readers.
    ''' </summary>
    Friend Sub DrawDirndlSkirtFrontCasing(ByVal CfWaistPt As Point2d,
                                          ByVal FSideWaist As Point2d,
                                          ByVal FSideHip As Point2d)
        Dim BandHeight As Double = 0.0#
        Dim fwP0 As Point2d
        Dim fwP1 As Point2d
        Dim ssP0 As Point2d
        Dim ssP1 As Point2d
        Dim SsSeamAllow As Double = 0.0#

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                SsSeamAllow = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 16
                        SsSeamAllow = 2
                End Select
        End Select

        ' Both module values are cleared here, so a following DrawPocketCasing sees no
        ' center-front offset.
        FExtension = 0
        gdFHemlineExt = 0

        ' Example: WaistbandWidth 1.25 gives BandHeight 1.75, the first marking at 0.875 and the
        ' second at 0.5.
        BandHeight = udtSetting.WaistbandWidth + 0.5

        ' Top corners are offset by BandHeight in Y from each waist point, so the band is drawn as
        ' if the drops were equal.
        ssP0.X = FSideWaist.X
        ssP0.Y = FSideWaist.Y + BandHeight

        fwP0.X = CfWaistPt.X
        fwP0.Y = CfWaistPt.Y + BandHeight

        ssP1.X = FSideWaist.X
        ssP1.Y = FSideWaist.Y + (BandHeight / 2)

        fwP1.X = CfWaistPt.X + FExtension
        fwP1.Y = CfWaistPt.Y + (BandHeight / 2)

        ' The waist seam is a marking, and gdFWaistLength is refreshed.
        Call DrawMarkings(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        Call AddLineBP(FSideWaist, ssP0)
        Call AddLineBP(fwP0, ssP0)
        ' First marking at half the band height; FExtension is 0, so it starts on the center-front
        ' line.
        Call DrawMarkings(fwP1, ssP1)

        ' The same locals are reused for the second marking at 0.5 from the waist.
        ssP1.X = FSideWaist.X
        ssP1.Y = FSideWaist.Y + 0.5

        fwP1.X = CfWaistPt.X
        fwP1.Y = CfWaistPt.Y + 0.5

        Call DrawMarkings(fwP1, ssP1)

        ' The circle marking sits 0.5 in negative X from center front and 0.25 in Y from the
        ' waist.
        dpP0.X = fwP1.X - 0.5
        dpP0.Y = CfWaistPt.Y + 0.25
        Call CircleMarking(dpP0)

        ' dpP1 copies fwP0, so the center-front edge is drawn with AddLineBP from the waist up to
        ' the band top.
        dpP1.X = fwP0.X
        dpP1.Y = fwP0.Y
        Call AddLineBP(CfWaistPt, dpP1)

    End Sub

End Module
