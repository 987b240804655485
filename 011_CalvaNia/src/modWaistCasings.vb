''' <summary>
''' Draws the waist casing, waistband, facing and side closure outlines of skirt, pants and dress
''' pattern pieces, driven by the global udtStyle, udtStyleText and udtSetting records. Each casing
''' routine follows the same path: pick a casing height from LWaist, then build top and marking
''' points. The points sit square above the waist when the centre and side drops match, or follow
''' the sloped waist when they differ. The routine then adjusts them for the closure and emits solid
''' lines and markings. Routines share points through the module fields, so the side button closures
''' read a CfTopPt or CbTopPt left by an earlier casing call.
''' </summary>
Module modWaistCasings
    ''' <summary>
    ''' Scratch points reused by nearly every routine; a value left here by one call has no meaning
    ''' to the next. DrawDirndlSkirtFrontCasing and the button and placket closures declare locals
    ''' named P0, P1, P2 or P4 that hide these fields, but the other routines write straight into
    ''' the module-level P0.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, P0, P1, P2, P3 As Point2d
    ''' <summary>
    ''' Casing height shared by the gored, pants, detached and pocket routines. They assign it only
    ''' for LWaist 3, 12, 5 and 2, so LWaist 4 or any other value draws with whatever height the
    ''' previous call left. Only the two side button closures reset it to 0 for other values.
    ''' </summary>
    Dim dWaistHeight As Double
    ''' <summary>
    ''' "Top" points lie at full casing height and "Mid" points on the marking line inside the
    ''' casing. Despite their names, RDartMidPt, LDartMidPt, RDart2MidPt and LDart2MidPt sit at full
    ''' height above each dart point. CfTopPt and CbTopPt outlive the call and are read later by
    ''' FrontSideButtonClosure and BackSideButtonClosure.
    ''' </summary>
    Dim CfTopPt, SsTopPt, CbTopPt, SsMidPt, CfMidPt, CbMidPt, RDartMidPt, LDartMidPt, RDart2MidPt, LDart2MidPt, FMidPt, BMidPt, FMid2Pt, BMid2Pt As Point2d ' Front/Back waist casing marking points
    ''' <summary>
    ''' Set in the LWaist 2 branch of each casing routine and read only in the facing branches of
    ''' the same call, which place the side top point from it.
    ''' </summary>
    Dim FFacingPt, BFacingPt As Point2d
    ''' <summary>
    ''' dAngle and LegLength hold intermediate results of the fitted facing construction. FExtension
    ''' is set by the dirndl, skirt front, pants front and detached front routines. DrawPocketCasing
    ''' reads it without setting it, so its value there depends on the last of those calls.
    ''' </summary>
    Dim dAngle, LegLength, FExtension As Double
    ''' <summary>
    ''' Hem depth chosen by the two sideseam placket routines and used only to draw their hem seam
    ''' corner.
    ''' </summary>
    Dim HemAllowance As Double

    ''' <summary>
    ''' Front casing for a dirndl skirt that ignores LWaist and the drops: it always builds a level
    ''' casing one waistband width plus 0.5 tall. It draws a full-height rectangle with two marking
    ''' lines inside, one at half height and one 0.5 above the waist. It also draws a circle marking
    ''' near the centre front. It resets FExtension and gdFHemlineExt to 0, which later readers of
    ''' those shared values will see.
    ''' </summary>
    Friend Sub DrawDirndlSkirtFrontCasing(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        Dim ExtraHeight As Double = 0.0
        ' Locals that hide the module-level P0 to P3, so the points built here do not disturb the
        ' shared scratch points.
        Dim P0, P1, P2, P3 As Point2d
        Dim Extra As Double = 0.0

        Select Case udtStyle.LClosure
            Case 5, 22
                Extra = 2
        End Select
        ' Zeroing the shared extension keeps P3 at the centre-front X and clears any hemline
        ' extension a previous front casing call stored.
        FExtension = 0.0
        gdFHemlineExt = 0.0
        ' Example: WaistbandWidth 1.0 gives a casing 1.5 tall, with the first marking line at 0.75
        ' and the second at 0.5 above the waist.
        ExtraHeight = udtSetting.WaistbandWidth + 0.5
        ' P0 and P1 are the top corners above centre front and side waist. P2 and P3 are the
        ' half-height points used for the first marking line.
        P1.X = FSideWaist.X
        P1.Y = FSideWaist.Y + ExtraHeight
        P0.X = CfWaistPt.X
        P0.Y = CfWaistPt.Y + ExtraHeight
        P2.X = FSideWaist.X
        P2.Y = FSideWaist.Y + ExtraHeight / 2.0
        P3.X = CfWaistPt.X + FExtension
        P3.Y = CfWaistPt.Y + ExtraHeight / 2.0
        ' The waistline itself is only marked, not cut, and its length is recorded in the global
        ' gdFWaistLength before any top lines are drawn.
        DrawMarkings(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        ' Side edge from waist to top, then the top edge across to centre front; the centre-front
        ' edge is drawn last at the end of the routine.
        AddLineBP(FSideWaist, P1)
        AddLineBP(P0, P1)

        DrawMarkings(P3, P2)
        P2.X = FSideWaist.X
        P2.Y = FSideWaist.Y + 0.5
        P3.X = CfWaistPt.X
        P3.Y = CfWaistPt.Y + 0.5
        DrawMarkings(P3, P2)

        ' The circle centre lies 0.5 outside the centre-front X and 0.25 above the waist, halfway
        ' up to the 0.5 marking line. Example: CfWaistPt (0, 0) gives a centre at (-0.5, 0.25).
        dpP0.X = P3.X - 0.5
        dpP0.Y = CfWaistPt.Y + 0.25
        CircleMarking(dpP0)

        AddLineBP(CfWaistPt, P0)

    End Sub
    ''' <summary>
    ''' Front waist casing for skirts and sheath dresses. Sheath dresses only get a waist line and
    ''' torso darts. Other garments get a casing whose height follows LWaist and whose shape follows
    ''' the drops: square when CfDrop equals SsDrop, sloped otherwise. The routine also sets the
    ''' shared FExtension and the global hemline extensions for wrap and closure 1 styles. Later
    ''' routines rely on those values and on the CfTopPt and SsTopPt left behind.
    ''' </summary>
    Friend Sub DrawSkirtFrontCasing(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        Dim ExtraHeight As Double = 0.0
        Dim Extra As Double = 0.0

        ' Extra is the width of the side closure strip. For "Side Placket" it is two button widths
        ' plus 0.375 plus the seam allowance: ButtonWidth 0.75 and SeamAll 0.5 give 2.375.
        ' Closures 5 and 22 use a fixed 2, and all other cases keep 0.
        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select

        ' A sheath dress gets no casing here. For ULength 1 or 2 only the waist line is drawn and
        ' measured, and a "Side Panel" skips the measurement so the front waist length is not
        ' overwritten.
        If giGarmentType = GarmentType.SheathDress Then
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CfWaistPt, FSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select
            ' Torso darts are drawn whenever the dart count is positive, independent of ULength,
            ' except on a side panel.
            If (udtStyle.NumFTorsoDarts > 0) And (udtStyleText.LStyle <> "Side Panel") Then
                JumpsuitFrontWaistDarts(CfWaistPt)
            End If
        Else
            ' Wrap skirts extend the centre front by an amount tied to FDartPosition. Example:
            ' FDartPosition 3 gives 3 for diagonal, rounded, scalloped or curved shapes, 6 for
            ' "Petal", and 8 for any other shape. A wrap skirt never carries a front hemline
            ' extension.
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    Select Case udtStyleText.SkirtWrapShape
                        Case "Diagonal", "Rounded", "Scalloped", "Curved"
                            FExtension = udtSetting.FDartPosition
                        Case "Petal"
                            FExtension = udtSetting.FDartPosition * 2
                        Case Else
                            FExtension = udtSetting.FDartPosition * 2 + 2.0
                    End Select
                    gdFHemlineExt = 0
                Case Else
                    ' Closure 1 extends the front by FDartPosition and copies that into
                    ' gdFHemlineExt. Every other closure clears both front and back hemline
                    ' extensions. The wrap branch above leaves gdBHemlineExt untouched.
                    Select Case udtStyle.LClosure
                        Case 1
                            FExtension = udtSetting.FDartPosition
                            gdFHemlineExt = FExtension
                        Case Else
                            FExtension = 0
                            gdFHemlineExt = 0
                            gdBHemlineExt = 0
                    End Select
            End Select
            ' Casing height by LWaist. Example: WaistbandWidth 1.25 gives 2.5 for LWaist 3, 1.75
            ' for 12, 1.25 for 5, and FacingWidth for 2. LWaist 4 or any unlisted value leaves
            ' ExtraHeight at 0, so the top points then coincide with the waist points.
            Select Case udtStyle.LWaist
                Case 3
                    ExtraHeight = udtSetting.WaistbandWidth * 2
                Case 12
                    ExtraHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    ExtraHeight = udtSetting.WaistbandWidth
                Case 2          ' Facing
                    ExtraHeight = udtSetting.FacingWidth
                    ' The facing point is found from the side waist through a guide point 0.25
                    ' above FSideHip, at the facing width; FFacingPt is used only by the fitted
                    ' facing branches below.
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                Case 4          ' No waistband
            End Select           ' No waist shaping


            ' Differing drops mean a sloped waist. The top points are first placed ExtraHeight
            ' along the waist line from each end. Then LinePt re-derives each one from its waist
            ' point at the same distance using gdRAngle.
            If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Then
                Locate(CfWaistPt, FSideWaist, ExtraHeight, CfTopPt)
                ' On the front the centre-front top uses -gdRAngle and the side top uses
                ' +gdRAngle; the back routines use the opposite signs, and swapping them would tip
                ' the casing to the wrong side of the waist.
                LinePt(CfWaistPt, CfTopPt, ExtraHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, ExtraHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, ExtraHeight, gdRAngle, SsTopPt)
                Select Case udtStyle.LWaist
                    Case 3
                        ' LWaist 3 puts the marking line at half the casing height. LWaist 12 puts
                        ' it 0.5 from the waist along each end edge, the sloped counterpart of the
                        ' level branch's +0.5.
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    Case 12
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                ' For LWaist 5 the side top is rebuilt square above the side
                                ' waist, and moved 1 unit in -X except on a side panel, replacing
                                ' the sloped side point.
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + ExtraHeight
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                                SsTopPt.Y = FSideWaist.Y + ExtraHeight
                        End Select
                    Case 2                              ' Facing
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + ExtraHeight
                            Case Else
                                ' Fitted facing on a sloped waist. dpP0 sits FacingWidth below
                                ' centre front, and dAngle is taken at CfWaistPt between dpP0 and
                                ' the side waist. CfTopPt is then placed twice the facing width
                                ' from CfWaistPt at double that angle.
                                dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                ' LegLength is the distance from dpP0 to the facing point.
                                ' SsTopPt, which still holds the sloped top point from above, is
                                ' both the target and the output, so the side top is pulled to
                                ' LegLength from CfTopPt along that line.
                                Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4                              ' No waistband 
                End Select
            Else
                ' Level waist: both top points sit straight above their waist points at the casing
                ' height. Only the centre-front top is shifted sideways by FExtension, so wrap and
                ' closure 1 fronts get a wider top edge.
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + ExtraHeight
                CfTopPt.X = CfWaistPt.X + FExtension
                CfTopPt.Y = CfWaistPt.Y + ExtraHeight
                Select Case udtStyle.LWaist
                    Case 3
                        ' The LWaist 3 mid points keep the FExtension shift at centre front, while
                        ' LWaist 12 puts CfMidPt at the unshifted centre-front X.
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + ExtraHeight / 2.0
                        CfMidPt.X = CfWaistPt.X + FExtension
                        CfMidPt.Y = CfWaistPt.Y + ExtraHeight / 2.0
                    Case 12
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + ExtraHeight
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                                SsTopPt.Y = FSideWaist.Y + ExtraHeight
                        End Select
                    Case 2                  ' Facing
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + ExtraHeight
                            Case Else
                                ' The side top mirrors the facing point about the side waist in Y,
                                ' and CfTopPt is levelled to it. Example: side waist Y 0 and
                                ' facing point Y -2.5 give -2.5 + 2 × 2.5 = 2.5, so the top sits
                                ' as far above the waist as the facing point lies below.
                                SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                                CfTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4                  ' No waistband
                End Select          ' Waist shaping
            End If

            ' Extension of hemline
            Select Case udtStyle.LClosure
                ' Closures 5 and 22 move the side top point by -Extra along the top edge, away
                ' from the direction of CfTopPt, so the top edge spans the closure strip too.
                Case 5, 22
                    Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
            End Select
            ' Closure 2 on a level waist draws a right-angle guide at X equal to FExtension itself
            ' (not CfWaistPt.X plus FExtension): across from CfTopPt, then down to waist height.
            If (udtSetting.CfDrop = udtSetting.SsDrop) Then
                Select Case udtStyle.LClosure
                    Case 2
                        dpP0.X = FExtension : dpP0.Y = CfTopPt.Y
                        AddLineBP(CfTopPt, dpP0)
                        dpP0.X = FExtension : dpP0.Y = CfTopPt.Y
                        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                    Case Else
                End Select
            End If
            ' The waistline is drawn as a marking after every point is fixed. gdFWaistLength is
            ' measured from the original waist points and is not affected by the Extra or
            ' FExtension shifts.
            DrawMarkings(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' The side edge depends on the style. "One Seam" with WaistFit 1 or 3 gets a solid
            ' side edge. WaistFit 2 gets no side edge, only a marking across the top lowered by
            ' SeamAll, and only when SeamAll is positive.
            Select Case udtStyleText.LStyle
                Case "One Seam"
                    Select Case udtStyle.WaistFit   ' udtStyle.WaistFit      1 = Fitted, 2 = Shaped, 3 = One seam
                        Case 1, 3
                            AddLineBP(FSideWaist, SsTopPt)
                        Case 2
                            If udtSetting.SeamAll > 0 Then
                                dpP0.X = CfTopPt.X : dpP0.Y = CfTopPt.Y + udtSetting.SeamAll
                                dpP1.X = SsTopPt.X : dpP1.Y = SsTopPt.Y + udtSetting.SeamAll
                                DrawMarkings(dpP0, dpP1)
                            End If
                    End Select
                ' Side placket: the outer edge starts Extra in -X from the side waist and runs to
                ' the shifted SsTopPt. The two markings are a fold line at Extra / 2 and a line
                ' from the side waist to the point Extra along the top edge.
                Case "Side Placket"
                    dpP0.X = FSideWaist.X - Extra : dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, SsTopPt)
                    dpP1.X = FSideWaist.X - Extra / 2.0 : dpP1.Y = FSideWaist.Y
                    Locate(SsTopPt, CfTopPt, Extra / 2.0, P0)
                    DrawMarkings(P0, dpP1)
                    Locate(SsTopPt, CfTopPt, Extra, P0)
                    DrawMarkings(FSideWaist, P0)
                Case Else
                    ' Closures 5 and 22 use the waist line rather than the top edge to find the
                    ' strip's outer waist corner. They draw that corner to the top, the strip's
                    ' waist segment, and a marking from the side waist up to the original side top
                    ' position.
                    Select Case udtStyle.LClosure
                        Case 5, 22
                            Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                            AddLineBP(dpP0, SsTopPt)
                            Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                            AddLineBP(FSideWaist, dpP0)
                            Locate(SsTopPt, CfTopPt, Extra, dpP0)
                            DrawMarkings(FSideWaist, dpP0)
                        Case Else
                            ' Closure 21 leaves the side seam as a marking instead of a cut line.
                            If udtStyle.LClosure = 21 Then
                                DrawMarkings(FSideWaist, SsTopPt)
                            Else
                                AddLineBP(FSideWaist, SsTopPt)
                            End If
                    End Select
            End Select

            ' The top edge is always a solid line, running between the final CfTopPt and SsTopPt
            ' after every shift.
            AddLineBP(CfTopPt, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3
                    DrawMarkings(CfMidPt, SsMidPt)
                Case 12
                    DrawMarkings(CfMidPt, SsMidPt)
                    ' LWaist 12 adds a circle marking 0.5 outside the mid line's centre-front X
                    ' and 0.25 above the waist, matching the dirndl casing.
                    dpP0.X = CfMidPt.X - 0.5
                    dpP0.Y = CfWaistPt.Y + 0.25
                    CircleMarking(dpP0)
            End Select
            ' The centre-front edge is solid for closure 3, for a sloped waist, or for "Eight
            ' Panel". On a level waist the other styles get it as a marking that reaches SeamAll
            ' above the top. Closure 1 instead draws it solid to that height, starting FExtension
            ' over.
            Select Case udtStyle.LClosure
                Case 3
                    AddLineBP(CfWaistPt, CfTopPt)
                Case Else
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        AddLineBP(CfWaistPt, CfTopPt)
                    Else
                        Select Case udtStyleText.LStyle
                            Case "Eight Panel"
                                AddLineBP(CfWaistPt, CfTopPt)
                            Case Else
                                Select Case udtStyle.LClosure
                                    Case 1
                                        ' CfWaistPt is passed ByVal and Point2d is a value type
                                        ' here (locals are used without New), so this shift only
                                        ' changes the local copy.
                                        CfWaistPt.X = CfWaistPt.X + FExtension
                                        dpP1.X = CfTopPt.X : dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                                        AddLineBP(CfWaistPt, dpP1)
                                    Case Else
                                        dpP1.X = CfTopPt.X : dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                                        DrawMarkings(CfWaistPt, dpP1)
                                End Select
                        End Select
                    End If
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Back waist casing for skirts and sheath dresses, the mirror of DrawSkirtFrontCasing. It uses
    ''' CbDrop and the back angle signs, has no FExtension, and the centre-back edge has its own
    ''' rules for side panels and flounced styles. It records gdBWaistLength except on side panels,
    ''' and leaves CbTopPt and SsTopPt in the module fields for later routines.
    ''' </summary>
    Friend Sub DrawSkirtBackCasing(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d)
        Dim ExtraHeight As Double = 0.0
        Dim Extra As Double = 0.0

        ' Same Side Placket width as the front, two button widths plus 0.375 plus SeamAll.
        ' Closures 5 and 22 keep Extra at 0, so the back gets no closure strip for them.
        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 0
                End Select
        End Select

        ' Sheath dress back: waist line and back torso darts only; the side panel is excluded from
        ' both the length and the darts.
        If giGarmentType = GarmentType.SheathDress Then
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CbWaistPt, BSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
            End Select
            If (udtStyle.NumBTorsoDarts > 0) And (udtStyleText.LStyle <> "Side Panel") Then
                JumpsuitBackWaistDarts(CbWaistPt)
            End If
        Else

            ' ExtraHeight is a local starting at 0, so LWaist 4 or any other value gives a casing
            ' of zero height.
            Select Case udtStyle.LWaist
                Case 3
                    ExtraHeight = udtSetting.WaistbandWidth * 2
                Case 12
                    ExtraHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    ExtraHeight = udtSetting.WaistbandWidth
                Case 2          ' Facing
                    ExtraHeight = udtSetting.FacingWidth
                    dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                Case 4          ' No waistband
            End Select           ' No waist shaping


            ' Sloped back waist: +gdRAngle at centre back and -gdRAngle at the side, the reverse
            ' of the front, so the casing rises on the same side of the waist line as in the front
            ' routine.
            If ((udtSetting.CbDrop <> udtSetting.SsDrop)) Then
                Locate(CbWaistPt, BSideWaist, ExtraHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, ExtraHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, ExtraHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, ExtraHeight, -gdRAngle, SsTopPt)
                Select Case udtStyle.LWaist
                    Case 3
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    Case 12
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Case 5
                        ' On the sloped back, LWaist 5 shifts the side top 1 unit in +X for every
                        ' style. The level branch below exempts "Side Panel".
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + ExtraHeight
                    Case 2                              ' Facing
                        ' Unlike the front, the back facing branch tests the numeric
                        ' udtStyle.WaistFit = 2 rather than the text "Unfitted" to choose a square
                        ' side top.
                        Select Case udtStyle.WaistFit
                            Case 2
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + ExtraHeight
                            Case Else
                                dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4                              ' No waistband 
                End Select
            Else
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + ExtraHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + ExtraHeight
                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + ExtraHeight / 2.0
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + ExtraHeight / 2.0
                    Case 12
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + ExtraHeight
                            Case Else
                                SsTopPt.X = BSideWaist.X + 1
                                SsTopPt.Y = BSideWaist.Y + ExtraHeight
                        End Select
                    Case 2              ' Facing
                        Select Case udtStyle.WaistFit
                            Case 2
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + ExtraHeight
                            Case Else
                                ' Same reflection as the front: the side top lies as far above the
                                ' side waist as BFacingPt lies below it, and CbTopPt is levelled
                                ' to match.
                                SsTopPt.X = BFacingPt.X : SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                CbTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4              ' No waistband
                End Select
            End If


            ' Only the Side Placket moves the back side top, by -Extra along the top edge;
            ' closures 5 and 22 do nothing here.
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    Locate(SsTopPt, CbTopPt, -Extra, SsTopPt)
            End Select
            DrawMarkings(CbWaistPt, BSideWaist)
            ' A back side panel records no waist length, leaving gdBWaistLength as the centre-back
            ' piece set it.
            Select Case udtStyleText.LStyle
                Case "Side Panel"   ' No waistline on back side panel - only on front
                Case Else
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            End Select
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    dpP0.X = BSideWaist.X + Extra : dpP0.Y = BSideWaist.Y
                    AddLineBP(dpP0, SsTopPt)
                    Locate(SsTopPt, CbTopPt, Extra / 2.0, P0)
                    dpP1.X = BSideWaist.X + Extra / 2.0 : dpP1.Y = BSideWaist.Y
                    DrawMarkings(P0, dpP1)
                    Locate(SsTopPt, CbTopPt, Extra, P0)
                    DrawMarkings(BSideWaist, P0)
                Case Else
                    ' With closure 21 the side seam is a marking, except for "Boxer Shorts", which
                    ' keeps a solid side edge.
                    If udtStyle.LClosure = 21 Then
                        If udtStyleText.LStyle = "Boxer Shorts" Then
                            AddLineBP(BSideWaist, SsTopPt)
                        Else
                            DrawMarkings(BSideWaist, SsTopPt)
                        End If
                    Else
                        AddLineBP(BSideWaist, SsTopPt)
                    End If
            End Select
            AddLineBP(CbTopPt, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(CbMidPt, SsMidPt)
            End Select
            ' Closure 4 or a sloped back waist gets a solid centre-back edge. Otherwise "Side
            ' Panel" and "Flounced" have their own rules, and the rest get a marking reaching
            ' SeamAll above the top.
            Select Case udtStyle.LClosure
                Case 4
                    AddLineBP(CbWaistPt, CbTopPt)
                Case Else
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        AddLineBP(CbWaistPt, CbTopPt)
                    Else                            ' No change in drop
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"            ' Sheath dress on the side panel
                                ' A side panel whose top lies exactly at -gdBodyWidth gets a
                                ' marking edge; the test is an exact Double comparison, so a
                                ' computed value only near -gdBodyWidth takes the solid-line path.
                                If CbTopPt.X = -gdBodyWidth Then ' Sheath dress on the side panel
                                    dpP1.X = (CbTopPt.X) : dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                    DrawMarkings(CbWaistPt, dpP1)
                                Else
                                    AddLineBP(CbWaistPt, CbTopPt)
                                End If
                            Case Else
                                ' "Flounced" draws the centre-back edge solid and stops at the top
                                ' without the SeamAll extension.
                                If udtStyleText.LStyle = "Flounced" Then
                                    dpP1.X = (CbTopPt.X) : dpP1.Y = CbTopPt.Y
                                    AddLineBP(CbWaistPt, dpP1)          ' Center back line - fold
                                Else
                                    dpP1.X = (CbTopPt.X) : dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                    DrawMarkings(CbWaistPt, dpP1)
                                End If
                        End Select
                    End If
            End Select

        End If

    End Sub
    ''' <summary>
    ''' Front casing for a gored skirt whose waist is split at RDart1 into a centre-front panel and
    ''' a side panel. Each panel is drawn as its own closed outline on its own CAD layer: the
    ''' centre-front part first, then the side part on layer 109. The routine returns to layer 108.
    ''' The dart edge above RDart1 is emitted once for each panel so both pieces are complete.
    ''' </summary>
    Friend Sub DrawSkirtGoredFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef FSideHip As Point2d)
        Dim Extra As Double = 0.0

        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select

        ' Pencil skirt on a sheath dress: the waist is drawn in two pieces so the side piece lands
        ' on layer 109 with colLSFront, then layer and colour are put back to 108 and colLFront.
        If giGarmentType = GarmentType.SheathDress Then         ' Pencil skirt
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CfWaistPt, RDart1)
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)
                    AddLineBP(FSideWaist, RDart1)
                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select
        Else            ' Gored skirt
            ' dWaistHeight is the shared module field and is not reset, so LWaist 4 keeps the
            ' height of the previous call.
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 12
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2          ' Facing
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                Case 4          ' No waistband
            End Select           ' No waist shaping

            If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                ' The dart top point is built like the side top, along the waist from RDart1
                ' toward centre front and then re-derived with +gdRAngle, so it rises parallel to
                ' the side edge.
                Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                Select Case udtStyle.LWaist
                    Case 3
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        ' FMidPt is the mid-line point above the dart, joined by markings to
                        ' CfMidPt on the centre-front panel and to SsMidPt on the side panel.
                        LocateMid(RDart1, RDartMidPt, FMidPt)
                    Case 12
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2                      ' Facing 
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                ' On a level waist the dart top sits straight above RDart1 at the casing height.
                RDartMidPt.X = RDart1.X : RDartMidPt.Y = RDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2.0
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                        ' The level mid-line Y is measured from CfWaistPt.Y for the dart point
                        ' too, so all three mid points share one height.
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                    Case 12
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5
                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2                  ' Facing
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' Fitted facing: the side, centre-front and dart tops are all
                                ' levelled to the reflected facing height, so the top edges of
                                ' both panels stay straight.
                                SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                                CfTopPt.Y = SsTopPt.Y
                                RDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                End Select

            End If
            ' Closures 5 and 22 shift the side top by -Extra along the top edge before either
            ' panel is drawn, so the side panel top edge already includes the closure strip.
            Select Case udtStyle.LClosure
                Case 5, 22
                    Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
            End Select
            ' Only the centre-front part of the waist is marked here; the side part is marked
            ' after the layer switch. gdFWaistLength still spans the whole front from CfWaistPt to
            ' FSideWaist.
            DrawMarkings(CfWaistPt, RDart1)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' Centre-front panel: dart edge, then top edge from CfTopPt to the dart top.
            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(CfTopPt, RDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(CfMidPt, FMidPt)
            End Select
            ' Centre-front edge: solid for closure 3 or a sloped waist, otherwise a marking
            ' reaching SeamAll above the top.
            Select Case udtStyle.LClosure
                Case 3
                    AddLineBP(CfWaistPt, CfTopPt)
                Case Else
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        AddLineBP(CfWaistPt, CfTopPt)
                    Else
                        dpP1.X = CfTopPt.X : dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                        DrawMarkings(CfWaistPt, dpP1)
                    End If
            End Select
            ' Everything from here to the end belongs to the side panel, so the layer and colour
            ' switch must come before these lines are added.
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            DrawMarkings(RDart1, FSideWaist)
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    dpP0.X = FSideWaist.X - Extra : dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, SsTopPt)
                    dpP1.X = FSideWaist.X - Extra / 2.0 : dpP1.Y = FSideWaist.Y
                    Locate(SsTopPt, CfTopPt, Extra / 2.0, P0)
                    DrawMarkings(P0, dpP1)
                    Locate(SsTopPt, CfTopPt, Extra, P0)
                    DrawMarkings(FSideWaist, P0)
                Case Else
                    Select Case udtStyle.LClosure
                        Case 5, 22
                            Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                            AddLineBP(dpP0, SsTopPt)
                            Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                            AddLineBP(FSideWaist, dpP0)
                            Locate(SsTopPt, CfTopPt, Extra, dpP0)
                            DrawMarkings(FSideWaist, dpP0)
                        Case Else
                            If udtStyle.LClosure = 21 Then
                                DrawMarkings(FSideWaist, SsTopPt)
                            Else
                                AddLineBP(FSideWaist, SsTopPt)
                            End If
                    End Select
            End Select

            ' Side panel top edge, from the side top to the dart top.
            AddLineBP(SsTopPt, RDartMidPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(SsMidPt, FMidPt)
            End Select
            ' Second copy of the dart edge, on the side layer, closing the side panel outline.
            AddLineBP(RDart1, RDartMidPt)

            ' Restores layer 108 and colLFront so drawing after this call is not left on the
            ' side-panel layer.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
        End If

    End Sub
    ''' <summary>
    ''' Back casing for a gored skirt split at LDart1, the mirror of DrawSkirtGoredFrontCasing. The
    ''' centre-back panel is drawn first, the side panel on layer 113 with colLSBack, and the
    ''' routine ends on layer 112 with colLBack. The back uses -gdRAngle at the side and at the
    ''' dart, and centre back takes +gdRAngle.
    ''' </summary>
    Friend Sub DrawSkirtGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByRef BSideHip As Point2d)
        Dim Extra As Double = 0.0
        ' The back placket is one button width plus 0.375 plus SeamAll, narrower than the front's
        ' two widths. Example: ButtonWidth 0.75, SeamAll 0.5 give 1.625.
        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            Extra = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        If giGarmentType = GarmentType.SheathDress Then
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CbWaistPt, LDart1)
                    ' Sheath dress: the back waist is split at LDart1 with the side part on layer
                    ' 113, then layer and colour return to 112 and colLBack.
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)
                    AddLineBP(LDart1, BSideWaist)
                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
            End Select
        Else
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 12
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                Case 4
            End Select           ' No waist shaping
            If ((udtSetting.CbDrop <> udtSetting.SsDrop)) Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                ' The back dart top is found along the waist toward centre back and re-derived
                ' with -gdRAngle, the same sign as the back side top.
                Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                Select Case udtStyle.LWaist
                    Case 3
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        LocateMid(LDart1, LDartMidPt, BMidPt)
                    Case 12
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2      ' Facing 
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                End Select
            Else
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                LDartMidPt.X = LDart1.X : LDartMidPt.Y = LDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2.0
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                    Case 12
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
                                ' Fitted facing: the side, centre-back and dart tops are levelled
                                ' to the side top reflected from BFacingPt.
                                SsTopPt.X = BFacingPt.X : SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                CbTopPt.Y = SsTopPt.Y
                                LDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                End Select
            End If
            ' Only the Side Placket shifts the back side top; back closures 5 and 22 draw no strip
            ' here.
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    Locate(SsTopPt, CbTopPt, -Extra, SsTopPt)
            End Select
            ' The centre-back part of the waist is marked here; the side part is marked on the
            ' side layer below, while gdBWaistLength spans the full back waist.
            DrawMarkings(CbWaistPt, LDart1)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            AddLineBP(LDart1, LDartMidPt)
            AddLineBP(CbTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(CbMidPt, BMidPt)
            End Select
            ' Centre-back edge: solid for closure 4 or a sloped waist. Otherwise TrainStyle 1 gets
            ' a solid edge to the top, and other styles a marking reaching SeamAll above the top.
            Select Case udtStyle.LClosure
                Case 4
                    AddLineBP(CbWaistPt, CbTopPt)
                Case Else
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        AddLineBP(CbWaistPt, CbTopPt)
                    Else
                        If udtStyle.TrainStyle = 1 Then
                            dpP1.X = (CbTopPt.X) : dpP1.Y = CbTopPt.Y
                            AddLineBP(CbWaistPt, dpP1)          ' Center back line - fold
                        Else
                            dpP1.X = CbTopPt.X : dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                            DrawMarkings(CbWaistPt, dpP1)
                        End If

                    End If
            End Select
            ' Side panel outline follows on layer 113 and ends with the second copy of the dart
            ' edge before the layer is restored.
            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, colLSBack)
            DrawMarkings(LDart1, BSideWaist)
            ' Side placket on the back: outer edge from Extra in +X of the side waist up to the
            ' shifted top. It also gets a fold marking at Extra / 2 and a marking from the side
            ' waist to the point Extra along the top edge.
            If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
                dpP0.X = BSideWaist.X + Extra : dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, SsTopPt)
                Locate(SsTopPt, CbTopPt, Extra / 2.0, P0)
                dpP1.X = BSideWaist.X + Extra / 2.0 : dpP1.Y = BSideWaist.Y
                DrawMarkings(P0, dpP1)
                Locate(SsTopPt, CbTopPt, Extra, P0)
                DrawMarkings(BSideWaist, P0)
            Else
                If udtStyle.LClosure = 21 Then
                    DrawMarkings(BSideWaist, SsTopPt)
                Else
                    AddLineBP(BSideWaist, SsTopPt)
                End If
            End If
            AddLineBP(SsTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(SsMidPt, BMidPt)
            End Select
            AddLineBP(LDart1, LDartMidPt)

            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
        End If

    End Sub
    ''' <summary>
    ''' Front casing for a ten-gored skirt, with the waist split at RDart1 and RDart2 into three
    ''' panels. The centre-front panel stays on the current layer, the middle panel goes to layer
    ''' 109 with colLSFront, and the side panel to layer 110 with colLSSFront. The routine ends on
    ''' layer 108. There is no sheath dress branch: every call builds a casing.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef RDart2 As Point2d, ByRef FSideHip As Point2d)
        Dim Extra As Double = 0.0

        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select


        ' dWaistHeight is set only for the listed LWaist values; others keep the value left by an
        ' earlier call.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2          ' Facing
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4          ' No waistband
        End Select           ' No waist shaping

        If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Then
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            ' Both dart tops are built the same way, each along the waist toward centre front and
            ' re-derived with +gdRAngle, so all interior edges rise parallel to the side edge.
            Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
            LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
            Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
            LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)
            Select Case udtStyle.LWaist
                Case 3
                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    LocateMid(RDart1, RDartMidPt, FMidPt)
                    LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                Case 12
                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)
                Case 5
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2                      ' Facing 
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)

                    End Select
                Case 4
            End Select


        Else
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            RDartMidPt.X = RDart1.X
            RDartMidPt.Y = RDart1.Y + dWaistHeight
            RDart2MidPt.X = RDart2.X
            RDart2MidPt.Y = RDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2.0
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                    ' FMid2Pt is the mid-line point above the second dart, linking the middle
                    ' panel's marking to the side panel's.
                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                Case 12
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
                Case 2                           ' Facing
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Fitted facing levels all four top points to the reflected facing
                            ' height so each panel's top edge is straight.
                            SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                            CfTopPt.Y = SsTopPt.Y
                            RDartMidPt.Y = SsTopPt.Y
                            RDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
            End Select

        End If
        Select Case udtStyle.LClosure
            Case 5, 22
                Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
        End Select
        ' The waist markings are split by panel: centre front to RDart1 here, RDart1 to RDart2 on
        ' the middle layer, RDart2 to the side on the side layer.
        DrawMarkings(CfWaistPt, RDart1)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(CfTopPt, RDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(CfMidPt, FMidPt)
        End Select
        Select Case udtStyle.LClosure
            Case 3
                AddLineBP(CfWaistPt, CfTopPt)
            Case Else
                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                    AddLineBP(CfWaistPt, CfTopPt)
                Else
                    dpP1.X = CfTopPt.X : dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                    DrawMarkings(CfWaistPt, dpP1)
                End If
        End Select


        ' Middle panel: both dart edges and the top edge between the two dart tops go on layer
        ' 109.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)
        DrawMarkings(RDart1, RDart2)

        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(RDartMidPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(FMidPt, FMid2Pt)
        End Select
        AddLineBP(RDart2, RDart2MidPt)
        ' The side panel uses layer 110 and colLSSFront. Its side edge follows the same placket
        ' and closure rules as the two-panel skirt.
        gActiveCAD.SetLayer(-1, 110)
        gActiveCAD.SetColor(-1, colLSSFront)
        DrawMarkings(RDart2, FSideWaist)
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dpP0.X = FSideWaist.X - Extra : dpP0.Y = FSideWaist.Y
                AddLineBP(dpP0, SsTopPt)
                dpP1.X = FSideWaist.X - Extra / 2.0 : dpP1.Y = FSideWaist.Y
                Locate(SsTopPt, CfTopPt, Extra / 2.0, P0)
                DrawMarkings(P0, dpP1)
                Locate(SsTopPt, CfTopPt, Extra, P0)
                DrawMarkings(FSideWaist, P0)

            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                        AddLineBP(dpP0, SsTopPt)
                        Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                        AddLineBP(FSideWaist, dpP0)
                        Locate(SsTopPt, CfTopPt, Extra, dpP0)
                        DrawMarkings(FSideWaist, dpP0)
                    Case Else
                        If udtStyle.LClosure = 21 Then
                            DrawMarkings(FSideWaist, SsTopPt)
                        Else
                            AddLineBP(FSideWaist, SsTopPt)
                        End If
                End Select
        End Select
        AddLineBP(SsTopPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(SsMidPt, FMid2Pt)
        End Select
        AddLineBP(RDart2, RDart2MidPt)

        ' Drawing returns to layer 108 and colLFront after the side panel.
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub
    ''' <summary>
    ''' Back casing for a ten-gored skirt, mirroring the front. The centre-back panel uses the
    ''' current layer, the middle panel layer 113 with colLSBack, and the side panel layer 114 with
    ''' colLSSBack. The routine ends on layer 112 with colLBack. Both dart tops use -gdRAngle and
    ''' the Side Placket is the only closure that widens the back.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByRef LDart2 As Point2d, ByRef BSideHip As Point2d)
        Dim Extra As Double = 0.0
        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            Extra = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            Case 4
        End Select           ' No waist shaping

        If ((udtSetting.CbDrop <> udtSetting.SsDrop)) Then
            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
            LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
            Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
            LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)
            Select Case udtStyle.LWaist
                Case 3
                    LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    LocateMid(LDart1, LDartMidPt, BMidPt)
                    LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                Case 12
                    Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2                  ' Facing
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
            End Select


        Else
            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
            LDartMidPt.X = LDart1.X
            LDartMidPt.Y = LDart1.Y + dWaistHeight
            LDart2MidPt.X = LDart2.X
            LDart2MidPt.Y = LDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2.0
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                Case 12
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
                Case 2                                   ' Facing 
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = BFacingPt.X : SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                            CbTopPt.Y = SsTopPt.Y
                            LDartMidPt.Y = SsTopPt.Y
                            LDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
            End Select

        End If
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                Locate(SsTopPt, CbTopPt, -Extra, SsTopPt)
        End Select
        DrawMarkings(CbWaistPt, LDart1)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        AddLineBP(LDart1, LDartMidPt)
        AddLineBP(CbTopPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(CbMidPt, BMidPt)
        End Select
        Select Case udtStyle.LClosure
            Case 4
                AddLineBP(CbWaistPt, CbTopPt)
            Case Else
                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                    AddLineBP(CbWaistPt, CbTopPt)
                Else
                    dpP1.X = CbTopPt.X : dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                    DrawMarkings(CbWaistPt, dpP1)
                End If
        End Select

        ' Middle panel on layer 113: marking between the darts, both dart edges and the top edge
        ' from LDart2's top to LDart1's top.
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        DrawMarkings(LDart1, LDart2)
        AddLineBP(LDart2, LDart2MidPt)
        AddLineBP(LDart2MidPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(BMidPt, BMid2Pt)
        End Select
        AddLineBP(LDart1, LDartMidPt)
        ' Side panel on layer 114, closed by the side edge, the top edge to LDart2's top and the
        ' second copy of that dart edge.
        gActiveCAD.SetLayer(-1, 114)
        gActiveCAD.SetColor(-1, colLSSBack)
        DrawMarkings(LDart2, BSideWaist)
        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            dpP0.X = BSideWaist.X + Extra : dpP0.Y = BSideWaist.Y
            AddLineBP(dpP0, SsTopPt)
            Locate(SsTopPt, CbTopPt, Extra / 2.0, P0)
            dpP1.X = BSideWaist.X + Extra / 2.0 : dpP1.Y = BSideWaist.Y
            DrawMarkings(P0, dpP1)
            Locate(SsTopPt, CbTopPt, Extra, P0)
            DrawMarkings(BSideWaist, P0)
        Else
            If udtStyle.LClosure = 21 Then
                DrawMarkings(BSideWaist, SsTopPt)
            Else
                AddLineBP(BSideWaist, SsTopPt)
            End If
        End If
        AddLineBP(SsTopPt, LDart2MidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(SsMidPt, BMid2Pt)
        End Select
        AddLineBP(LDart2, LDart2MidPt)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

    End Sub
    ''' <summary>
    ''' Front casing for pants and jumpsuits. A jumpsuit only gets a waist line and darts. Pants
    ''' follow the skirt front casing with these differences: no closure 1 extension; a straight
    ''' facing search for "Boyfriend" and "Churidaar Pants"; a forced sloped casing for "Palazzo";
    ''' no side edge for "No Ss Boyfriend"; and a centre-front guide for three UStyle values instead
    ''' of a plain edge.
    ''' </summary>
    Friend Sub DrawPantsFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d)
        Dim Extra As Double = 0.0

        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select
        ' Jumpsuit: for ULength 1 or 2 the waist line is drawn and measured (not for a side
        ' panel), and front torso darts follow whenever the count is positive.
        If giGarmentType = GarmentType.Jumpsuit Then
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CfWaistPt, FSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select
            If (udtStyle.NumFTorsoDarts > 0) And (udtStyleText.LStyle <> "Side Panel") Then
                JumpsuitFrontWaistDarts(CfWaistPt)
            End If
        Else
            ' Wrap pants take the same FDartPosition-based extension as wrap skirts; every other
            ' style sets FExtension and gdFHemlineExt to 0 and leaves gdBHemlineExt alone.
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    Select Case udtStyleText.SkirtWrapShape
                        Case "Diagonal", "Rounded", "Scalloped", "Curved"
                            FExtension = udtSetting.FDartPosition
                        Case "Petal"
                            FExtension = udtSetting.FDartPosition * 2
                        Case Else
                            FExtension = udtSetting.FDartPosition * 2 + 2.0
                    End Select
                    gdFHemlineExt = 0.0
                Case Else
                    FExtension = 0.0
                    gdFHemlineExt = 0.0
            End Select
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2.0
                Case 12
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2          ' Facing
                    dWaistHeight = udtSetting.FacingWidth
                    ' These two styles find the facing point straight along the side from waist
                    ' toward hip, instead of along the arc through a point 0.25 above the hip.
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "Churidaar Pants"
                            Locate(FSideWaist, FSideHip, udtSetting.FacingWidth, FFacingPt)
                        Case Else
                            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                    End Select
                Case 4          ' No waistband
            End Select           ' No waist shaping

            ' "Palazzo" takes the sloped construction even when the drops match.
            If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Or (udtStyleText.LStyle = "Palazzo") Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Select Case udtStyle.LWaist
                    Case 3
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    Case 12
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Case 5
                        Select Case udtStyleText.LStyle
                            ' With LWaist 5 these three styles keep the side top square above the
                            ' side waist; the others move it 1 unit in -X.
                            Case "Side Panel", "Boyfriend", "Churidaar Pants"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        End Select
                    Case 2              ' Facing 
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2.0
                        ' On a level waist the LWaist 3 centre-front mid point carries FExtension,
                        ' while CfTopPt does not, unlike the skirt front.
                        CfMidPt.X = CfWaistPt.X + FExtension
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                    Case 12
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel", "Boyfriend", "Churidaar Pants"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = FSideWaist.X - 1
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        End Select
                    Case 2                  ' Facing 
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                                CfTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                End Select
            End If
            Select Case udtStyle.LClosure
                Case 5, 22
                    Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
            End Select
            ' Closure 2 on a level waist gets the same right-angle guide at absolute X FExtension
            ' as the skirt front.
            If udtSetting.CfDrop = udtSetting.SsDrop Then
                Select Case udtStyle.LClosure
                    Case 2
                        dpP0.X = FExtension : dpP0.Y = CfTopPt.Y
                        AddLineBP(CfTopPt, dpP0)
                        dpP0.X = FExtension : dpP0.Y = CfTopPt.Y
                        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                    Case Else
                End Select
            End If

            DrawMarkings(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' "No Ss Boyfriend" draws no side edge at all; the casing is closed only by the top
            ' and centre-front edges.
            If (udtStyleText.LStyle <> "No Ss Boyfriend") Then
                Select Case udtStyleText.LStyle
                    Case "One Seam"
                        Select Case udtStyle.WaistFit   ' udtStyle.WaistFit      1 = Fitted, 2 = Shaped, 3 = One seam
                            Case 1, 3
                                AddLineBP(FSideWaist, SsTopPt)
                            Case 2
                                If udtSetting.SeamAll > 0 Then
                                    dpP0.X = CfTopPt.X : dpP0.Y = CfTopPt.Y + udtSetting.SeamAll
                                    dpP1.X = SsTopPt.X : dpP1.Y = SsTopPt.Y + udtSetting.SeamAll
                                    DrawMarkings(dpP0, dpP1)
                                End If
                        End Select
                    ' Pants side placket: the side seam becomes a vertical marking from waist
                    ' height to the top. The strip's outer edge is solid and vertical at Extra in
                    ' -X, with a vertical fold marking at Extra / 2. The top is closed by a solid
                    ' line from SsTopPt across to the outer edge.
                    Case "Side Placket"
                        dpP0.X = SsTopPt.X : dpP0.Y = FSideWaist.Y
                        DrawMarkings(dpP0, SsTopPt)
                        dpP0.X = FSideWaist.X - Extra : dpP0.Y = FSideWaist.Y
                        dpP1.X = dpP0.X : dpP1.Y = SsTopPt.Y
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FSideWaist.X - Extra / 2.0 : dpP0.Y = FSideWaist.Y
                        dpP1.X = dpP0.X : dpP1.Y = SsTopPt.Y
                        DrawMarkings(dpP0, dpP1)
                        dpP0.X = FSideWaist.X - Extra : dpP0.Y = SsTopPt.Y
                        AddLineBP(SsTopPt, dpP0)
                    Case Else
                        Select Case udtStyle.LClosure
                            Case 5, 22
                                Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                                AddLineBP(dpP0, SsTopPt)
                                Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                                AddLineBP(FSideWaist, dpP0)
                                Locate(SsTopPt, CfTopPt, Extra, dpP0)
                                DrawMarkings(FSideWaist, dpP0)
                            Case Else
                                If udtStyle.LClosure = 21 Then
                                    DrawMarkings(FSideWaist, SsTopPt)
                                Else
                                    AddLineBP(FSideWaist, SsTopPt)
                                End If
                        End Select
                End Select
            End If
            AddLineBP(CfTopPt, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(CfMidPt, SsMidPt)
            End Select
            ' For "Salwaar Pants", "Dhoti Pants" and "Yoked Harem Pants" the centre front is drawn
            ' by DrawCF. A vertical centre seam is added from CfTopPt when SeamAll is positive.
            ' All other upper styles get a plain centre-front edge.
            Select Case udtStyleText.UStyle
                Case "Salwaar Pants", "Dhoti Pants", "Yoked Harem Pants"
                    DrawCF(CfWaistPt, CfTopPt)
                    If udtSetting.SeamAll > 0.0 Then DrawVerticalCenterSeams(CfTopPt, udtSetting.SeamAll, True, 1.0)
                Case Else
                    AddLineBP(CfWaistPt, CfTopPt)
            End Select

        End If

    End Sub
    ''' <summary>
    ''' Back casing for pants and jumpsuits, mirroring DrawPantsFrontCasing with back signs. A
    ''' jumpsuit gets only the waist line and back darts. A WildCut or "Palazzo" style is forced
    ''' onto the sloped construction. The centre-back edge is always a solid line, and
    ''' gdBWaistLength is skipped for side panels.
    ''' </summary>
    Friend Sub DrawPantsBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d)
        Dim Extra As Double = 0.0

        ' Closures 5 and 22 keep Extra at 0 on the back, so only the Side Placket widens the back
        ' casing.
        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 0
                End Select
        End Select
        If giGarmentType = GarmentType.Jumpsuit Then
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CbWaistPt, BSideWaist)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
            End Select
            If (udtStyle.NumBTorsoDarts > 0) And (udtStyleText.LStyle <> "Side Panel") Then
                JumpsuitBackWaistDarts(CbWaistPt)
            End If
        Else

            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2.0
                Case 12
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2          ' Facing
                    dWaistHeight = udtSetting.FacingWidth
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "Churidaar Pants"
                            Locate(BSideWaist, BSideHip, udtSetting.FacingWidth, BFacingPt)
                        Case Else
                            dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                    End Select
                Case 4          ' No waistband
            End Select           ' No waist shaping


            ' Sloped construction also for WildCut styles and "Palazzo", even with equal drops.
            If ((udtSetting.CbDrop <> udtSetting.SsDrop)) Or (udtStyle.WildCut) Or (udtStyleText.LStyle = "Palazzo") Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                Select Case udtStyle.LWaist
                    Case 3
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    Case 12
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel", "Boyfriend", "Churidaar Pants"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = BSideWaist.X + 1
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        End Select
                    Case 2          ' Facing 
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                End Select
            Else
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2.0
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                    Case 12
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                    Case 5
                        Select Case udtStyleText.LStyle
                            ' In this level branch Side Panel, Boyfriend and Churidaar Pants skip
                            ' the 1-unit shift, as in the sloped branch above.
                            Case "Side Panel", "Boyfriend", "Churidaar Pants"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = BSideWaist.X + 1
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        End Select
                    Case 2          ' Facing 
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = BFacingPt.X : SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                CbTopPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                End Select
            End If


            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    Locate(SsTopPt, CbTopPt, -Extra, SsTopPt)
            End Select
            DrawMarkings(CbWaistPt, BSideWaist)
            Select Case udtStyleText.LStyle
                Case "Side Panel"   ' No waistline on back side panel - only on front
                Case Else
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            End Select

            ' As on the front, "No Ss Boyfriend" gets no side edge. Closure 21 makes the side a
            ' marking except for "Boxer Shorts".
            If (udtStyleText.LStyle <> "No Ss Boyfriend") Then
                Select Case udtStyleText.LStyle
                    Case "Side Placket"
                        dpP0.X = BSideWaist.X + Extra : dpP0.Y = BSideWaist.Y
                        AddLineBP(dpP0, SsTopPt)
                        Locate(SsTopPt, CbTopPt, Extra / 2.0, P0)
                        dpP1.X = BSideWaist.X + Extra / 2.0 : dpP1.Y = BSideWaist.Y
                        DrawMarkings(P0, dpP1)
                        Locate(SsTopPt, CbTopPt, Extra, P0)
                        DrawMarkings(BSideWaist, P0)
                    Case Else
                        If udtStyle.LClosure = 21 Then
                            If udtStyleText.LStyle = "Boxer Shorts" Then
                                AddLineBP(BSideWaist, SsTopPt)
                            Else
                                DrawMarkings(BSideWaist, SsTopPt)
                            End If
                        Else
                            AddLineBP(BSideWaist, SsTopPt)
                        End If
                End Select
            End If
            AddLineBP(CbTopPt, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(CbMidPt, SsMidPt)
            End Select
            ' Unlike the skirt back, the pants centre back is always a solid edge ending at
            ' CbTopPt.
            AddLineBP(CbWaistPt, CbTopPt)
        End If

    End Sub
    ''' <summary>
    ''' Front casing for gored pants split at RDart1, following the gored skirt front. The jumpsuit
    ''' branch skips darts for "Princess" and "Side Panel". The centre-front edge is always solid,
    ''' and the side placket is drawn with vertical lines. The centre-front panel uses the current
    ''' layer, the side panel layer 109. The routine ends on layer 108 with colLFront. The LDart1
    ''' argument is not read.
    ''' </summary>
    Friend Sub DrawPantsGoredFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByVal LDart1 As Point2d, ByRef FSideHip As Point2d)
        Dim Extra As Double = 0.0

        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select
        If giGarmentType = GarmentType.Jumpsuit Then
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CfWaistPt, RDart1)
                    gActiveCAD.SetLayer(-1, 109)
                    gActiveCAD.SetColor(-1, colLSFront)
                    AddLineBP(FSideWaist, RDart1)
                    gActiveCAD.SetLayer(-1, 108)
                    gActiveCAD.SetColor(-1, colLFront)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select
            ' Front torso darts are skipped for "Princess" as well as for side panels.
            If (udtStyle.NumFTorsoDarts > 0) And (udtStyleText.LStyle <> "Princess") And (udtStyleText.LStyle <> "Side Panel") Then
                JumpsuitFrontWaistDarts(CfWaistPt)
            End If
        Else
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2.0
                Case 12
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2          ' Facing
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                Case 4          ' No waistband
            End Select           ' No waist shaping

            If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                Select Case udtStyle.LWaist
                    Case 3
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        LocateMid(RDart1, RDartMidPt, FMidPt)
                    Case 12
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2                  ' Facing
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                End Select
            Else
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2.0
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                    Case 12
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5
                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 2                  ' Facing
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                                CfTopPt.Y = SsTopPt.Y
                                RDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                End Select

            End If
            Select Case udtStyle.LClosure
                Case 5, 22
                    Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
            End Select

            DrawMarkings(CfWaistPt, RDart1)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(CfTopPt, RDartMidPt)

            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(CfMidPt, FMidPt)
            End Select
            ' The centre-front edge is solid regardless of closure or drop.
            AddLineBP(CfWaistPt, CfTopPt)

            ' Side panel follows on layer 109, starting with the waist marking from the dart to
            ' the side.
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            DrawMarkings(RDart1, FSideWaist)
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    ' Side placket: the side seam becomes a vertical marking to the top. The outer
                    ' strip edge is a solid vertical at Extra in -X with a fold marking at Extra /
                    ' 2. The top of the strip is a marking here, not the solid line the plain
                    ' pants front uses.
                    dpP0.X = SsTopPt.X : dpP0.Y = FSideWaist.Y
                    DrawMarkings(dpP0, SsTopPt)
                    dpP0.X = FSideWaist.X - Extra : dpP0.Y = FSideWaist.Y
                    dpP1.X = dpP0.X : dpP1.Y = SsTopPt.Y
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = FSideWaist.X - Extra / 2.0 : dpP0.Y = FSideWaist.Y
                    dpP1.X = dpP0.X : dpP1.Y = SsTopPt.Y
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = FSideWaist.X - Extra : dpP0.Y = SsTopPt.Y
                    DrawMarkings(SsTopPt, dpP0)
                Case Else
                    Select Case udtStyle.LClosure
                        Case 5, 22
                            Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                            AddLineBP(dpP0, SsTopPt)
                            Locate(FSideWaist, CfWaistPt, -Extra, dpP0)
                            AddLineBP(FSideWaist, dpP0)
                            Locate(SsTopPt, CfTopPt, Extra, dpP0)
                            DrawMarkings(FSideWaist, dpP0)
                        Case Else
                            If udtStyle.LClosure = 21 Then
                                DrawMarkings(FSideWaist, SsTopPt)
                            Else
                                AddLineBP(FSideWaist, SsTopPt)
                            End If
                    End Select
            End Select

            AddLineBP(SsTopPt, RDartMidPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(SsMidPt, FMidPt)
            End Select
            AddLineBP(RDart1, RDartMidPt)

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
        End If

    End Sub
    ''' <summary>
    ''' Back casing for gored pants split at LDart1, mirroring the gored front. A jumpsuit gets
    ''' darts unless "Princess", with no side panel exception. A WildCut style forces the sloped
    ''' construction. The centre-back edge is always solid, and the side panel goes on layer 113
    ''' before returning to 112. The RDart1 argument is not read.
    ''' </summary>
    Friend Sub DrawPantsGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByVal RDart1 As Point2d, ByRef BSideHip As Point2d)
        Dim Extra As Double = 0.0
        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            Extra = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        If giGarmentType = GarmentType.Jumpsuit Then
            Select Case udtStyle.ULength
                Case 1, 2
                    AddLineBP(CbWaistPt, LDart1)
                    gActiveCAD.SetLayer(-1, 113)
                    gActiveCAD.SetColor(-1, colLSBack)
                    AddLineBP(LDart1, BSideWaist)
                    gActiveCAD.SetLayer(-1, 112)
                    gActiveCAD.SetColor(-1, colLBack)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
            End Select
            ' Back darts are skipped only for "Princess"; a side panel still gets them here.
            If (udtStyle.NumBTorsoDarts > 0) And (udtStyleText.LStyle <> "Princess") Then
                JumpsuitBackWaistDarts(CbWaistPt)
            End If
        Else
            Select Case udtStyle.LWaist
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 12
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5
                    dWaistHeight = udtSetting.WaistbandWidth
                Case 2
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                Case 4
            End Select           ' No waist shaping
            ' WildCut forces the sloped construction even when CbDrop equals SsDrop.
            If ((udtSetting.CbDrop <> udtSetting.SsDrop)) Or (udtStyle.WildCut) Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                Select Case udtStyle.LWaist
                    Case 3
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        LocateMid(LDart1, LDartMidPt, BMidPt)
                    Case 12
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 2          ' Facing
                        Select Case udtStyleText.WaistFit
                            Case "Unfitted"
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                    Case 4
                End Select
            Else
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2.0
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                    Case 12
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
                                SsTopPt.X = BFacingPt.X : SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                CbTopPt.Y = SsTopPt.Y
                                LDartMidPt.Y = SsTopPt.Y
                        End Select
                    Case 4
                End Select
            End If
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    Locate(SsTopPt, CbTopPt, -Extra, SsTopPt)
            End Select
            DrawMarkings(CbWaistPt, LDart1)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            AddLineBP(LDart1, LDartMidPt)
            AddLineBP(CbTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(CbMidPt, BMidPt)
            End Select
            AddLineBP(CbWaistPt, CbTopPt)

            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, colLSBack)
            DrawMarkings(LDart1, BSideWaist)
            If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
                dpP0.X = BSideWaist.X + Extra : dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, SsTopPt)
                Locate(SsTopPt, CbTopPt, Extra / 2.0, P0)
                dpP1.X = BSideWaist.X + Extra / 2.0 : dpP1.Y = BSideWaist.Y
                DrawMarkings(P0, dpP1)
                Locate(SsTopPt, CbTopPt, Extra, P0)
                DrawMarkings(BSideWaist, P0)
            Else
                If udtStyle.LClosure = 21 Then
                    DrawMarkings(BSideWaist, SsTopPt)
                Else
                    AddLineBP(BSideWaist, SsTopPt)
                End If
            End If
            AddLineBP(SsTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawMarkings(SsMidPt, BMidPt)
            End Select
            AddLineBP(LDart1, LDartMidPt)

            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
        End If

    End Sub
    ''' <summary>
    ''' Front casing for ten-gored pants split at RDart1 and RDart2. The centre-front panel uses the
    ''' current layer, the middle panel layer 110 with colLSSFront, and the side panel layer 109
    ''' with colLSFront. That is the reverse of the ten-gored skirt. The routine ends on layer 108.
    ''' The side edge is always solid: no placket or closure variants are drawn, although closures 5
    ''' and 22 still shift the side top.
    ''' </summary>
    Friend Sub DrawPantsTenGoredFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef RDart2 As Point2d, ByRef FSideHip As Point2d)
        Dim Extra As Double = 0.0

        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select


        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2          ' Facing
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4          ' No waistband
        End Select           ' No waist shaping
        If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Then
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
            LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
            Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
            LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)
            Select Case udtStyle.LWaist
                Case 3
                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    LocateMid(RDart1, RDartMidPt, FMidPt)
                    LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                Case 12
                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)
                Case 5
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 2                      ' Facing 
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
            End Select

        Else
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            RDartMidPt.X = RDart1.X
            RDartMidPt.Y = RDart1.Y + dWaistHeight
            RDart2MidPt.X = RDart2.X
            RDart2MidPt.Y = RDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2.0
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                Case 12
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
                Case 2                           ' Facing
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                            CfTopPt.Y = SsTopPt.Y
                            RDartMidPt.Y = SsTopPt.Y
                            RDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
            End Select
        End If
        Select Case udtStyle.LClosure
            Case 5, 22
                Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
        End Select
        ' Waist markings are split per panel as in the skirt, while gdFWaistLength spans the whole
        ' front.
        DrawMarkings(CfWaistPt, RDart1)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(CfTopPt, RDartMidPt)

        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(CfMidPt, FMidPt)
        End Select
        AddLineBP(CfWaistPt, CfTopPt)

        ' Middle panel drawn on layer 110: marking between the darts, both dart edges and the top
        ' edge between the dart tops.
        gActiveCAD.SetLayer(-1, 110)
        gActiveCAD.SetColor(-1, colLSSFront)
        DrawMarkings(RDart1, RDart2)

        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(RDartMidPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(FMidPt, FMid2Pt)
        End Select
        AddLineBP(RDart2, RDart2MidPt)
        ' Side panel on layer 109 with a solid side edge and a top edge to RDart2's top.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)
        DrawMarkings(RDart2, FSideWaist)

        AddLineBP(FSideWaist, SsTopPt)
        AddLineBP(SsTopPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(SsMidPt, FMid2Pt)
        End Select
        AddLineBP(RDart2, RDart2MidPt)

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub
    ''' <summary>
    ''' Back casing for ten-gored pants, mirroring the ten-gored skirt back but with the layers
    ''' swapped. The middle panel goes to 114 with colLSSBack and the side panel to 113 with
    ''' colLSBack, and the routine ends on 112. A WildCut style forces the sloped construction, and
    ''' the centre-back edge is always solid.
    ''' </summary>
    Friend Sub DrawPantsTenGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByRef LDart2 As Point2d, ByRef BSideHip As Point2d)
        Dim Extra As Double = 0.0
        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            Extra = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            Case 4
        End Select           ' No waist shaping

        If ((udtSetting.CbDrop <> udtSetting.SsDrop)) Or (udtStyle.WildCut) Then
            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
            LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
            Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
            LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)
            Select Case udtStyle.LWaist
                Case 3
                    LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    LocateMid(LDart1, LDartMidPt, BMidPt)
                    LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                Case 12
                    Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2                  ' Facing
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
            End Select

        Else
            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
            LDartMidPt.X = LDart1.X
            LDartMidPt.Y = LDart1.Y + dWaistHeight
            LDart2MidPt.X = LDart2.X
            LDart2MidPt.Y = LDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2.0
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                Case 12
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
                            SsTopPt.X = BFacingPt.X : SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                            CbTopPt.Y = SsTopPt.Y
                            LDartMidPt.Y = SsTopPt.Y
                            LDart2MidPt.Y = SsTopPt.Y
                    End Select
                Case 4
            End Select
        End If
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                Locate(SsTopPt, CbTopPt, -Extra, SsTopPt)
        End Select

        DrawMarkings(CbWaistPt, LDart1)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        AddLineBP(LDart1, LDartMidPt)
        AddLineBP(CbTopPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(CbMidPt, BMidPt)
        End Select
        AddLineBP(CbWaistPt, CbTopPt)

        ' Middle panel on layer 114, bounded by both dart edges and the top edge between their
        ' tops.
        gActiveCAD.SetLayer(-1, 114)
        gActiveCAD.SetColor(-1, colLSSBack)
        DrawMarkings(LDart1, LDart2)
        AddLineBP(LDart2, LDart2MidPt)
        AddLineBP(LDart2MidPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(BMidPt, BMid2Pt)
        End Select
        AddLineBP(LDart1, LDartMidPt)

        ' Side panel on layer 113, with the Side Placket or closure 21 rules for its side edge.
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        DrawMarkings(LDart2, BSideWaist)
        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            dpP0.X = BSideWaist.X + Extra : dpP0.Y = BSideWaist.Y
            AddLineBP(dpP0, SsTopPt)
            Locate(SsTopPt, CbTopPt, Extra / 2.0, P0)
            dpP1.X = BSideWaist.X + Extra / 2.0 : dpP1.Y = BSideWaist.Y
            DrawMarkings(P0, dpP1)
            Locate(SsTopPt, CbTopPt, Extra, P0)
            DrawMarkings(BSideWaist, P0)
        Else
            If udtStyle.LClosure = 21 Then
                DrawMarkings(BSideWaist, SsTopPt)
            Else
                AddLineBP(BSideWaist, SsTopPt)
            End If
        End If
        AddLineBP(SsTopPt, LDart2MidPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(SsMidPt, BMid2Pt)
        End Select
        AddLineBP(LDart2, LDart2MidPt)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

    End Sub
    ''' <summary>
    ''' Draws a separate front waistband piece on layer 109 with colLSFront, using the same height
    ''' and sloped or level point rules as the other casings. Every outline edge is a solid line
    ''' rather than a marking. FExtension is forced to 0, which later readers such as
    ''' DrawPocketCasing will see. The piece is labelled "Front Waistband".
    ''' </summary>
    Friend Sub DrawDetachedFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d)
        Dim Extra As Double = 0.0

        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select

        ' The whole detached front piece is drawn on layer 109, and the routine does not switch
        ' back afterwards.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)
        FExtension = 0.0
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2          ' Facing
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4          ' No waistband
        End Select           ' No waist shaping

        If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Then
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3
                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                Case 12
                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    End Select
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
            End Select
        Else
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2.0
                    CfMidPt.X = CfWaistPt.X + FExtension
                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                Case 12
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5
                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    End Select
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                            CfTopPt.Y = SsTopPt.Y
                    End Select
                Case 4
            End Select
        End If

        ' Closures 5 and 22 still shift the side top by -Extra along the top edge, but no strip or
        ' fold marking is drawn for them here.
        Select Case udtStyle.LClosure
            Case 5, 22
                Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
        End Select

        ' With FExtension at 0, closure 2 on a level waist draws its guide along X = 0.
        If udtSetting.CfDrop = udtSetting.SsDrop Then
            Select Case udtStyle.LClosure
                Case 2
                    dpP0.X = FExtension : dpP0.Y = CfTopPt.Y
                    AddLineBP(CfTopPt, dpP0)
                    dpP0.X = FExtension : dpP0.Y = CfTopPt.Y
                    dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
                    AddLineBP(dpP0, dpP1)
                Case Else
            End Select
        End If

        ' Outline: waist, side edge, top edge, mid marking for LWaist 3 or 12, and the
        ' centre-front edge, all solid.
        AddLineBP(CfWaistPt, FSideWaist)
        AddLineBP(FSideWaist, SsTopPt)
        AddLineBP(CfTopPt, SsTopPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(CfMidPt, SsMidPt)
        End Select
        AddLineBP(CfWaistPt, CfTopPt)

        ' DrawText reads the global gsPieceName, so the name has to be assigned just before the
        ' call. The label sits 1 unit in +X of the side waist and 1 below the top.
        dpP0.X = FSideWaist.X + 1 : dpP0.Y = CfTopPt.Y - 1
        gsPieceName = "Front Waistband"
        DrawText(dpP0, 109)

    End Sub
    ''' <summary>
    ''' Draws a separate back waistband piece on layer 113 with colLSBack. The Side Placket is the
    ''' only closure that widens it. It has the back side placket or closure 21 side edge, solid
    ''' waist, top and centre-back edges, and a "Back Waistband" label.
    ''' </summary>
    Friend Sub DrawDetachedBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d)
        Dim Extra As Double = 0.0

        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            Extra = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            Case 4
        End Select           ' No waist shaping

        If ((udtSetting.CbDrop <> udtSetting.SsDrop)) Then
            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3
                    LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                Case 12
                    Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
            End Select
        Else
            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2.0
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2.0
                Case 12
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + 0.5
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + 0.5
                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = BSideWaist.X + 1
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    End Select
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = BFacingPt.X : SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                            CbTopPt.Y = SsTopPt.Y
                    End Select

                Case 4
            End Select
        End If


        Select Case udtStyleText.LStyle
            Case "Side Placket"
                Locate(SsTopPt, CbTopPt, -Extra, SsTopPt)
        End Select
        ' The back waist edge is solid here rather than a marking, since the waistband is its own
        ' piece.
        AddLineBP(CbWaistPt, BSideWaist)
        If udtStyleText.LStyle = "Side Placket" Then     ' Side placket closure back
            dpP0.X = BSideWaist.X + Extra : dpP0.Y = BSideWaist.Y
            AddLineBP(dpP0, SsTopPt)
            Locate(SsTopPt, CbTopPt, Extra / 2.0, P0)
            dpP1.X = BSideWaist.X + Extra / 2.0 : dpP1.Y = BSideWaist.Y
            DrawMarkings(P0, dpP1)
            Locate(SsTopPt, CbTopPt, Extra, P0)
            DrawMarkings(BSideWaist, P0)
        Else
            If udtStyle.LClosure = 21 Then
                DrawMarkings(BSideWaist, SsTopPt)
            Else
                AddLineBP(BSideWaist, SsTopPt)
            End If
        End If
        AddLineBP(CbTopPt, SsTopPt)
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawMarkings(CbMidPt, SsMidPt)
        End Select
        AddLineBP(CbWaistPt, CbTopPt)

        ' Label placed 1 unit in +X of centre back and 1 below the top, with gsPieceName set first
        ' for DrawText to read.
        dpP0.X = CbWaistPt.X + 1 : dpP0.Y = CbTopPt.Y - 1
        gsPieceName = "Back Waistband"
        DrawText(dpP0, 113)


    End Sub
    ''' <summary>
    ''' Draws a front casing outline shaped like the plain pants front casing, without any
    ''' garment-type branch. There are no style-specific side edges either: only closure 21 changes
    ''' the side to a marking. It records gdFWaistLength and always draws a solid centre-front edge.
    ''' On a level waist the mid point picks up the shared FExtension left by an earlier call.
    ''' </summary>
    Friend Sub DrawPocketCasing(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        Dim Extra As Double = 0.0

        Select Case udtStyleText.LStyle
            Case "Side Placket" '4
                Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 5, 22
                        Extra = 2
                End Select
        End Select

        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2.0
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5
                dWaistHeight = udtSetting.WaistbandWidth
            Case 2          ' Facing
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            Case 4          ' No waistband
        End Select           ' No waist shaping

        If ((udtSetting.CfDrop <> udtSetting.SsDrop)) Then
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Select Case udtStyle.LWaist
                Case 3
                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                Case 12
                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    End Select
                Case 2              ' Facing
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
                Case 4
            End Select
        Else
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            ' On a level waist LWaist 3 and 12 both place the mid points at half height here; the
            ' 0.5 line for 12 is added separately when drawing.
            Select Case udtStyle.LWaist
                Case 3, 12
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2.0
                    ' FExtension is not set by this routine, so this shift comes from the last
                    ' front casing or detached front call.
                    CfMidPt.X = CfWaistPt.X + FExtension
                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2.0
                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    End Select
                Case 2
                    Select Case udtStyleText.WaistFit
                        Case "Unfitted"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            SsTopPt.X = FFacingPt.X : SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                            CfTopPt.Y = SsTopPt.Y
                    End Select
                Case 4
            End Select
        End If

        Select Case udtStyle.LClosure
            Case 5, 22
                Locate(SsTopPt, CfTopPt, -Extra, SsTopPt)
        End Select

        DrawMarkings(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        If udtStyle.LClosure = 21 Then
            DrawMarkings(FSideWaist, SsTopPt)
        Else
            AddLineBP(FSideWaist, SsTopPt)
        End If
        AddLineBP(CfTopPt, SsTopPt)
        ' LWaist 12 gets two markings: first at half height from the points built above, then at
        ' 0.5 above the waist after the mid points are rebuilt.
        Select Case udtStyle.LWaist
            Case 3
                DrawMarkings(CfMidPt, SsMidPt)
            Case 12
                DrawMarkings(CfMidPt, SsMidPt)
                SsMidPt.X = FSideWaist.X
                SsMidPt.Y = FSideWaist.Y + 0.5
                CfMidPt.X = CfWaistPt.X
                CfMidPt.Y = CfWaistPt.Y + 0.5
                DrawMarkings(CfMidPt, SsMidPt)
        End Select
        AddLineBP(CfWaistPt, CfTopPt)

    End Sub
    ''' <summary>
    ''' Draws a front side closure strip 2 units wide from the waist casing top down to the hip
    ''' line. It overwrites SsTopPt. On a sloped waist or HemlineSweep 2 it reads CfTopPt as left by
    ''' an earlier front casing call, so that call must run first. It emits the strip's baste line,
    ''' hem edge and connecting lines.
    ''' </summary>
    Friend Sub FrontSideButtonClosure(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        Dim Extra As Double = 0.0
        Dim P0, P1, P2 As Point2d

        Extra = 2
        ' Only LWaist 3 and 12 give the strip a casing height; every other value resets
        ' dWaistHeight to 0, so the strip starts at the waist.
        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0.0
        End Select
        SsTopPt.X = FSideWaist.X
        SsTopPt.Y = FSideWaist.Y + dWaistHeight

        ' Sloped case: the side top is rebuilt from the waist line and gdRAngle. P0 lies 2 beyond
        ' it along the line from SsTopPt toward the stored CfTopPt, away from CfTopPt because of
        ' the negative distance. P1 lies 2 beyond the side waist along the waist line, away from
        ' CfWaistPt.
        If (udtSetting.CfDrop <> udtSetting.SsDrop) Or udtStyle.HemlineSweep = 2 Then
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Locate(SsTopPt, CfTopPt, -Extra, P0)
            Locate(FSideWaist, CfWaistPt, -Extra, P1)
        Else
            ' Level case: P0 and P1 sit 2 units in -X of the side waist, at casing-top and waist
            ' height. Example: side waist (10, 0) with height 2.5 gives P0 (8, 2.5) and P1 (8, 0).
            P0.X = FSideWaist.X - Extra
            P0.Y = FSideWaist.Y + dWaistHeight
            P1.X = FSideWaist.X - Extra
            P1.Y = FSideWaist.Y
        End If

        ' HemlineSweep 2 places the hem corner Extra from FSideHip toward the waist and re-derives
        ' it with gdRAngle; otherwise it sits straight below P1 at hip height.
        If udtStyle.HemlineSweep = 2 Then
            Locate(FSideHip, FSideWaist, Extra, P2)                               ' Apply angle
            LinePt(FSideHip, P2, Extra, gdRAngle, P2)
        Else
            P2.X = P1.X
            P2.Y = FSideHip.Y
        End If
        AddLineBP(P1, P0)                           ' Baste line
        AddLineBP(P2, P1)                           ' Hemline - perpendicular to the front waist
        AddLineBP(FSideHip, P2)                     ' Connect the hemline to the side hip
        AddLineBP(SsTopPt, P0)                      ' Connect the basteline to the side waist

    End Sub
    ''' <summary>
    ''' Draws a back side closure strip 4 units wide, mirroring FrontSideButtonClosure with back
    ''' angle signs. Instead of a baste line it draws two fold markings through the strip's
    ''' midpoints. It overwrites SsTopPt, and on a sloped waist or HemlineSweep 2 it reads CbTopPt
    ''' from an earlier back casing call.
    ''' </summary>
    Friend Sub BackSideButtonClosure(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d)
        Dim Extra As Double = 0.0
        Dim ClosureTopPt, ClosureWaistPt, ClosureHemPt As Point2d

        Extra = 4

        Select Case udtStyle.LWaist
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 12
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0.0
        End Select
        SsTopPt.X = BSideWaist.X
        SsTopPt.Y = BSideWaist.Y + dWaistHeight

        ' Sloped case: the side top is rebuilt with -gdRAngle and the strip top lies 4 beyond it,
        ' away from the stored CbTopPt.
        If (udtSetting.CbDrop <> udtSetting.SsDrop) Or udtStyle.HemlineSweep = 2 Then
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Locate(SsTopPt, CbTopPt, -Extra, ClosureTopPt)
            Locate(BSideWaist, CbWaistPt, -Extra, ClosureWaistPt)
        Else
            ClosureTopPt.X = BSideWaist.X + Extra
            ClosureTopPt.Y = BSideWaist.Y + dWaistHeight
            ' In both branches the strip's waist corner lies 4 beyond the side waist along the
            ' back waist line, away from CbWaistPt.
            Locate(BSideWaist, CbWaistPt, -Extra, ClosureWaistPt)
        End If
        If udtStyle.HemlineSweep = 2 Then
            Locate(BSideHip, BSideWaist, Extra, ClosureHemPt)                               ' Apply angle
            LinePt(BSideHip, ClosureHemPt, Extra, -gdRAngle, ClosureHemPt)
        Else
            ClosureHemPt.X = ClosureWaistPt.X
            ClosureHemPt.Y = BSideHip.Y
        End If

        AddLineBP(ClosureHemPt, ClosureTopPt)                           ' Hemline - perpendicular to the front waist
        AddLineBP(BSideHip, ClosureHemPt)                     ' Connect the hemline to the side hip

        ' P0, P1 and P2 are the module scratch points. They take the midpoints of the strip's hem,
        ' waist and top edges, and the two markings run from hem to waist and from top to waist.
        LocateMid(ClosureHemPt, BSideHip, P0)
        LocateMid(BSideWaist, ClosureWaistPt, P1)
        LocateMid(SsTopPt, ClosureTopPt, P2)
        DrawMarkings(P0, P1)
        DrawMarkings(P2, P1)
        AddLineBP(SsTopPt, ClosureTopPt)                      ' Connect the basteline to the side waist


    End Sub
    ''' <summary>
    ''' Draws a front side placket 1 unit wide from the side waist to the side hip. It overwrites
    ''' SsTopPt with the placket's waist corner. With WaistFit 1 on a normal sweep the outer edge is
    ''' an arc through a point 0.25 above the hip line; otherwise it is straight.
    ''' </summary>
    Friend Sub FrontSidePlacketClosure(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        Dim P2, P4 As Point2d
        Dim Extra As Double = 1.0

        ' Sloped case: the waist corner is Extra from the side waist toward the hip, re-derived
        ' with -gdRAngle. Level case: it lies 1 unit in -X at waist height.
        If (udtSetting.CfDrop <> udtSetting.SsDrop) Or udtStyle.HemlineSweep = 2 Then
            Locate(FSideWaist, FSideHip, Extra, SsTopPt)
            LinePt(FSideWaist, SsTopPt, Extra, -gdRAngle, SsTopPt)
        Else
            SsTopPt.X = FSideWaist.X - Extra
            SsTopPt.Y = FSideWaist.Y
        End If

        If udtStyle.HemlineSweep = 2 Then
            Locate(FSideHip, FSideWaist, Extra, P2)                               ' Apply angle
            LinePt(FSideHip, P2, Extra, gdRAngle, P2)
        Else
            P2.X = FSideHip.X - Extra
            P2.Y = FSideHip.Y
        End If
        AddLineBP(SsTopPt, FSideWaist)
        ' The arc runs from the waist corner through P4, 0.25 above hip level at the same X
        ' offset, to the hip corner P2. It is used only for WaistFit 1 when HemlineSweep is not 2.
        Select Case udtStyle.WaistFit
            Case 1
                If udtStyle.HemlineSweep = 2 Then
                    AddLineBP(SsTopPt, P2)           ' Top line of the closure
                Else
                    P4.X = FSideHip.X - Extra
                    P4.Y = FSideHip.Y + 0.25
                    AddArcBP(SsTopPt, P4, P2)      ' Top line of the closure
                End If
            Case Else
                AddLineBP(SsTopPt, P2)           ' Top line of the closure
        End Select

        AddLineBP(FSideHip, P2)                     ' Waist casing
    End Sub
    ''' <summary>
    ''' Back side placket 2 units wide, mirroring FrontSidePlacketClosure with +X offsets and
    ''' swapped angle signs. Its WaistFit 1 arc also passes through a point 0.25 above the hip line.
    ''' </summary>
    Friend Sub BackSidePlacketClosure(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d)
        Dim P2, P4 As Point2d
        Dim Extra As Double = 2.0

        If (udtSetting.CbDrop <> udtSetting.SsDrop) Or udtStyle.HemlineSweep = 2 Then
            Locate(BSideWaist, BSideHip, Extra, SsTopPt)
            LinePt(BSideWaist, SsTopPt, Extra, gdRAngle, SsTopPt)
        Else
            SsTopPt.X = BSideWaist.X + Extra
            SsTopPt.Y = BSideWaist.Y
        End If

        If udtStyle.HemlineSweep = 2 Then
            Locate(BSideHip, BSideWaist, Extra, P2)                               ' Apply angle
            LinePt(BSideHip, P2, Extra, -gdRAngle, P2)
        Else
            P2.X = BSideHip.X + Extra
            P2.Y = BSideHip.Y
        End If
        ' P4 is set for every call but used only by the WaistFit 1 arc.
        P4.X = BSideHip.X + Extra
        P4.Y = BSideHip.Y + 0.25
        AddLineBP(SsTopPt, BSideWaist)
        Select Case udtStyle.WaistFit
            Case 1
                If udtStyle.HemlineSweep = 2 Then
                    AddLineBP(SsTopPt, P2)           ' Top line of the closure
                Else
                    AddArcBP(SsTopPt, P4, P2)      ' Top line of the closure
                End If
            Case Else
                AddLineBP(SsTopPt, P2)           ' Top line of the closure
        End Select
        AddLineBP(BSideHip, P2)                 ' Waist casing
    End Sub
    ''' <summary>
    ''' Draws a front sideseam button placket running from side waist to hem, Extra wide. The
    ''' routine draws the outer edge, a fold marking halfway across, and optional waist and hem
    ''' closing lines. When the hem is left open it draws a hem seam corner sized by SeamAll and the
    ''' chosen hem allowance.
    ''' </summary>
    Friend Sub FrontSideseamPlacket(ByVal FSideWaist As Point2d, ByVal FSideHem As Point2d)
        Dim Extra As Double
        Dim P0, P2 As Point2d


        ' Example: ButtonWidth 0.75 and SeamAll 0.5 give 1.5 + 0.375 + 0.5 = 2.375.
        Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll

        ' Pants use PantsHemline and other garments use HemlineTreatment. A positive value gives a
        ' hem allowance of SeamAll, otherwise HemWidth.
        Select Case giGarmentType
            Case GarmentType.Pants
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

        P0.X = FSideWaist.X - Extra
        P0.Y = FSideWaist.Y
        ' The waist closing line is drawn for LWaist 1 and 13, and again when giGarmentType is 2,
        ' so both conditions can add the same line twice.
        Select Case udtStyle.LWaist
            Case 1, 13
                AddLineBP(P0, FSideWaist)
        End Select
        If giGarmentType = 2 Then AddLineBP(P0, FSideWaist)

        ' The hem corner is Extra from the hem point toward the side waist, re-derived with
        ' gdRAngle.
        Locate(FSideHem, FSideWaist, Extra, P2)
        LinePt(FSideHem, P2, Extra, gdRAngle, P2)
        AddLineBP(P0, P2)
        ' Fold marking from half the width at the waist to the midpoint of the hem edge.
        dpP0.X = FSideWaist.X - Extra / 2.0
        dpP0.Y = FSideWaist.Y
        LocateMid(FSideHem, P2, dpP1)
        DrawMarkings(dpP0, dpP1)
        ' "Briefs" always close the hem edge. Other styles close it only with a centre-front
        ' extension, a hemline treatment or HemlineSweep 2.
        Select Case udtStyleText.LStyle
            Case "Briefs"
                AddLineBP(FSideHem, P2)
            Case Else
                If (udtSetting.CfExtension <> 0.0) Or (udtStyle.HemlineTreatment > 0) Or (udtStyle.HemlineSweep = 2) Then
                    AddLineBP(FSideHem, P2)
                End If
                ' Open hem with a straight sweep and positive SeamAll: a corner is drawn Extra +
                ' SeamAll in -X of the hem, HemAllowance deep. Example: Extra 2.375, SeamAll 0.5,
                ' HemAllowance 1.5, hem at (10, 0) gives a vertical at X 7.125 from Y 0 to -1.5. A
                ' horizontal line at Y -1.5 then runs back to X 10.
                If (udtSetting.CfExtension = 0.0) And (udtStyle.HemlineSweep = 1) And (udtSetting.SeamAll > 0) Then
                    dpP0.X = FSideHem.X - Extra - udtSetting.SeamAll
                    dpP0.Y = FSideHem.Y
                    dpP1.X = FSideHem.X - Extra - udtSetting.SeamAll
                    dpP1.Y = FSideHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FSideHem.X
                    dpP0.Y = FSideHem.Y - HemAllowance
                    dpP1.X = FSideHem.X - Extra - udtSetting.SeamAll
                    dpP1.Y = FSideHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Back sideseam placket, mirroring FrontSideseamPlacket with +X offsets and -gdRAngle. It uses
    ''' CbExtension and has no "Briefs" case, so the hem edge rule applies to every style.
    ''' </summary>
    Friend Sub BackSideseamPlacket(ByVal BSideWaist As Point2d, ByVal BSideHem As Point2d)
        Dim Extra As Double
        Dim P0, P2 As Point2d

        Extra = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll

        Select Case giGarmentType
            Case GarmentType.Pants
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

        P0.X = BSideWaist.X + Extra
        P0.Y = BSideWaist.Y
        ' The hem corner is found before any drawing, Extra from the hem point toward the side
        ' waist and re-derived with -gdRAngle.
        Locate(BSideHem, BSideWaist, Extra, P2)
        LinePt(BSideHem, P2, Extra, -gdRAngle, P2)
        Select Case udtStyle.LWaist
            Case 1, 13
                AddLineBP(P0, BSideWaist)
        End Select
        If giGarmentType = 2 Then AddLineBP(P0, BSideWaist)
        AddLineBP(P0, P2)
        dpP0.X = BSideWaist.X + Extra / 2.0
        dpP0.Y = BSideWaist.Y
        LocateMid(BSideHem, P2, dpP1)
        DrawMarkings(dpP0, dpP1)

        ' The hem edge is closed only with a centre-back extension, a hemline treatment or
        ' HemlineSweep 2.
        If (udtSetting.CbExtension <> 0.0) Or (udtStyle.HemlineTreatment > 0) Or (udtStyle.HemlineSweep = 2) Then
            AddLineBP(BSideHem, P2)
        End If
        ' Open straight hem: the seam corner is drawn Extra + SeamAll in +X of the hem point and
        ' HemAllowance deep, mirroring the front.
        If (udtSetting.CbExtension = 0.0) And (udtStyle.HemlineSweep = 1) And (udtSetting.SeamAll > 0) Then
            dpP0.X = BSideHem.X + Extra + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = dpP0.X
            dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BSideHem.X
            dpP0.Y = BSideHem.Y - HemAllowance
            dpP1.X = BSideHem.X + Extra + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If


    End Sub
    ''' <summary>
    ''' Draws a triangular side gusset piece on layer 143 with colStraps and labels it "Side
    ''' Gusset". It adds seam allowances when SeamAll is positive, then hands the piece to
    ''' SeparatePieces with a position that depends on the garment type.
    ''' </summary>
    Friend Sub DrawSideGusset()
        Dim LineLen As Double = 0.0

        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        LineLen = 6

        ' Apex at the origin, with base points 3 units either side of X 0 at HipDepth. Each base
        ' point is then moved along its ray to exactly HipDepth from the apex, so both long sides
        ' equal HipDepth and the base comes out shorter than 6.
        dpP0.X = 0.0 : dpP0.Y = 0
        dpP1.X = -LineLen / 2.0 : dpP1.Y = udtSetting.HipDepth
        dpP2.X = LineLen / 2.0 : dpP2.Y = udtSetting.HipDepth
        ' Example: HipDepth 8 puts the first ray through (-3, 8), length about 8.544. Scaling to 8
        ' gives about (-2.809, 7.490), and the base becomes about 5.618 wide.
        Locate(dpP0, dpP1, udtSetting.HipDepth, dpP1)
        Locate(dpP0, dpP2, udtSetting.HipDepth, dpP2)
        AddLineBP(dpP0, dpP1)
        AddLineBP(dpP0, dpP2)
        AddLineBP(dpP1, dpP2)

        ' The label is placed 0.5 in -X of the apex line and 1 unit below the base height, with
        ' gsPieceName set before DrawText reads it.
        dpP0.X = -0.5 : dpP0.Y = dpP1.Y - 1
        gsPieceName = "Side Gusset"
        DrawText(dpP0, 143)
        If udtSetting.SeamAll > 0.0 Then AddSeams(143, colStraps, True)

        ' Placement target: a "Puzzle" skirt goes to X 15 and other skirts to X 10, both at
        ' FinLength - 5. Every other garment uses X 10 and gdSideseam - 5.
        Select Case giGarmentType
            Case GarmentType.Skirt
                If udtStyleText.LStyle = "Puzzle" Then
                    dpP0.X = 15
                    dpP0.Y = udtSetting.FinLength - 5
                Else
                    dpP0.X = 10
                    dpP0.Y = udtSetting.FinLength - 5
                End If
            Case Else
                dpP0.X = 10 : dpP0.Y = gdSideseam - 5
        End Select
        SeparatePieces(143, dpP0)

    End Sub
End Module
