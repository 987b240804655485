' Draws the front and back armhole outlines of a bodice pattern and then judges whether the
' resulting sleeve cap is wide enough. Each Draw routine places construction points from the
' shoulder, neck and arm-depth points. It picks a shape from the udtStyle armhole type, dart type,
' neckline and sleeve style, and passes lines and three-point arcs to AddLineBP and AddArcBP. It
' writes the upper, lower and total armhole lengths into shared globals such as gdFArmTop,
' gdFArmBot, gdFArmLength and their back counterparts. CalcArmhole reads gdFArmLength and
' gdBArmLength, so the armholes must be drawn before it runs. Module-level points are scratch
' values shared across calls, and many parameters hide them by name.
Imports System.Reflection

Module modArmholeCalculations
    ''' <summary>
    ''' Keeps the shoulder-side leg length of a back armhole dart between the two length steps in
    ''' DrawUpperBackArmhole.
    ''' </summary>
    Private LegLength As Double = 0
    ''' <summary>
    ''' P0 to P2 and dpP0 to dpP2 hold intermediate points only within a single routine call; each
    ''' routine assigns them before use.
    ''' </summary>
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private NeckPt As modStructures.Point2d      'Neck point on body
    Private BNeckPt As modStructures.Point2d     'Neck point on body
    Private ShoulderPt As modStructures.Point2d  'Shoulder point
    ''' <summary>
    ''' In DrawFrontArmhole, UarmMid and ArmscyeTop are parameters and hide these fields.
    ''' DrawBackArmhole has no such parameters, so its assignments land in these fields and LArmMid
    ''' is always this field.
    ''' </summary>
    Private UarmMid As modStructures.Point2d     'Middle of upper part of armhole
    Private LArmMid As modStructures.Point2d     'Middle of lower part of armhole
    Private ArmscyeTop As modStructures.Point2d  'Top of armscye
    Private ArmscyeBottom As modStructures.Point2d  'Bottom of armscye
    Private ShoulderRight As modStructures.Point2d
    Private ShoulderLeft As modStructures.Point2d
    ''' <summary>
    ''' Racer back: Locate derives a new ShoulderPt from BNeckPt, the old ShoulderPt and gdFShLth. A
    ''' straight segment is then drawn at gdRAngle from the shoulder, followed by an arc down to
    ''' BArmDepth. ShoulderPt is ByVal, so the relocated point stays local. gdBArmLength is the
    ''' straight part plus the arc.
    ''' </summary>
    Friend Sub DrawRacingBackArmhole(BNeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d,
                                     BArmDepth As modStructures.Point2d)
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        LinePt(ShoulderPt, BNeckPt, gdFShLth, gdRAngle, P1)
        AddLineBP(ShoulderPt, P1)
        gdBArmTop = LINELENGTH(ShoulderPt, P1)
        Locate(P1, ShoulderPt, -0.25, P0)
        ' The arc's middle point sits 0.25 left of BArmDepth at the same height; a depth of (9, 8)
        ' gives (8.75, 8).
        dpP0.X = BArmDepth.X - 0.25
        dpP0.Y = BArmDepth.Y
        AddArcBP(P1, dpP0, BArmDepth)
        gdBArmBot = LENGTHOFARC(P1, dpP0, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
    End Sub

    ''' <summary>
    ''' FArmDepth and ArmscyeBottom come in from the caller, and UarmMid and ArmscyeTop get fresh
    ''' values here and go back through ByRef. The final depth is copied to gdpFArmDepth for every
    ''' armhole type, including types that no case handles.
    ''' </summary>
    Friend Sub DrawFrontArmhole(NeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d, dFChest As Double,
                                ByRef FArmDepth As modStructures.Point2d, ByRef UarmMid As modStructures.Point2d,
                                ByRef ArmscyeTop As modStructures.Point2d, ByRef ArmscyeBottom As modStructures.Point2d)
        ' Default control points: UarmMid is 0.125 to the right of the shoulder and 0.75 below it.
        ' ArmscyeTop is a further 0.25 to the right, less FChestWidth.
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - (0.75)
        ArmscyeTop.X = UarmMid.X + (0.25) - udtSetting.FChestWidth
        ' ArmscyeTop.Y is midway between shoulder and arm depth, shifted by FChestLevel; a
        ' shoulder Y of 16 and a depth Y of 8 with level 0 give 12.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

        Select Case udtStyle.ArmholeType
            Case ArmholeTypes.Dolman
                ' Dolman uses one arc from the shoulder, through a point 0.25 below it, to the arm
                ' depth. Its length is the whole front armhole, with no top/bottom split.
                ArmscyeTop.X = ShoulderPt.X  'Top of armscye
                ArmscyeTop.Y = ShoulderPt.Y - 0.25
                AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
                gdFArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)

            Case ArmholeTypes.Straight
                Select Case udtStyle.FDarts
                    Case FrontDartTypes.None
                        ' Without darts, the lower curve starts exactly where the upper curve
                        ' ends.
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                    Case FrontDartTypes.PrincessSeam
                        ' ArmscyeBottom keeps the caller's value, so the lower curve starts at the
                        ' point that was supplied.
                        LArmMid.X = ArmscyeBottom.X
                        LArmMid.Y = ArmscyeBottom.Y - 0.25
                    Case FrontDartTypes.SingleSide, FrontDartTypes.SingleSideCenter, FrontDartTypes.SingleSideFrontArmhole
                        ' For side darts, UarmMid is re-derived with Locate from the shoulder
                        ' toward ArmscyeTop at 0.25 and then shifted 0.06 right. ArmscyeBottom is
                        ' left as supplied.
                        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
                        UarmMid.X = UarmMid.X + 0.06
                    Case Else
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                End Select
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            Case ArmholeTypes.Curved
                Select Case udtStyle.FDarts
                    Case FrontDartTypes.None
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                    Case FrontDartTypes.PrincessSeam

                    Case FrontDartTypes.SingleSide, FrontDartTypes.SingleSideCenter, FrontDartTypes.SingleSideFrontArmhole
                        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
                        UarmMid.X = UarmMid.X + 0.06
                    Case Else
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                End Select

                ' Flared cut-on sleeves replace both armhole curves, so the front length globals
                ' are not updated on this path.
                If udtStyle.SleeveStyle = SleeveStyle.Flared Then
                    DrawFrontFlaredCutOnSleeve(ShoulderPt, FArmDepth)
                Else
                    DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
                End If

            Case ArmholeTypes.Racer ' racing/tank top strap style
                ' Racer front: the shoulder moves to neck height at X = -dFChest, and the armhole
                ' becomes one straight line down to FArmDepth. No armhole length is set.
                ShoulderPt.X = -dFChest
                ShoulderPt.Y = NeckPt.Y
                DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
                AddLineBP(ShoulderPt, FArmDepth)

            Case ArmholeTypes.Deep
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
        End Select
        gdpFArmDepth.X = FArmDepth.X
        gdpFArmDepth.Y = FArmDepth.Y
    End Sub
    ''' <summary>
    ''' This mirrors the front: the 0.125 and 0.25 offsets are subtracted here where the front adds
    ''' them, and BChestWidth is added. Both the upper and the lower routine receive these
    ''' module-field points.
    ''' </summary>
    Friend Sub DrawBackArmhole(BNeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d,
                               ByRef BArmDepth As modStructures.Point2d)
        ' Calculate a mid point for a circle for the top arc of the armhole.
        UarmMid.X = ShoulderPt.X - (0.125)
        UarmMid.Y = ShoulderPt.Y - (0.75)
        ArmscyeTop.X = UarmMid.X - (0.25) + udtSetting.BChestWidth
        ' This is the same midway rule as the front; shoulder Y 16, depth Y 8 and BChestLevel 0
        ' give 12.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        Select Case udtStyle.ArmholeType
            Case ArmholeTypes.Dolman
                ArmscyeTop.X = ShoulderPt.X
                ArmscyeTop.Y = ShoulderPt.Y - 0.25
                AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)  ' gdBArmLength1 is not needed since both the upper and lower armhole comes from this arc line.
                gdBArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)
            ' On the back, dart type does not change the lower start; the lower curve always
            ' begins at ArmscyeTop.
            Case ArmholeTypes.Straight, ArmholeTypes.Curved
                If udtStyle.SleeveStyle = SleeveStyle.Flared Then
                    DrawBackFlaredCutOnSleeve(ShoulderPt, BArmDepth)
                Else
                    DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
                End If
            Case ArmholeTypes.Racer ' racing/tank top strap style
                ' Racer back: the shoulder sits at neck height, gdFShLth to the right of BNeckPt,
                ' followed by a straight drop to BArmDepth with no length recorded.
                ShoulderPt.X = BNeckPt.X + gdFShLth
                ShoulderPt.Y = BNeckPt.Y
                DrawBackShoulderLine(BNeckPt, ShoulderPt)
                AddLineBP(ShoulderPt, BArmDepth)
            Case ArmholeTypes.Deep
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        End Select
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
    End Sub
    ''' <summary>
    ''' Flared cut-on sleeve: a horizontal line runs 8 left of the shoulder, and its end then goes
    ''' through a point 0.25 below to the arm depth. The back version goes 8 to the right instead.
    ''' No length global is set.
    ''' </summary>
    Friend Sub DrawFrontFlaredCutOnSleeve(ShoulderPt As modStructures.Point2d,
                                          FArmDepth As modStructures.Point2d)
        dpP0.X = ShoulderPt.X - 8
        dpP0.Y = ShoulderPt.Y
        AddLineBP(ShoulderPt, dpP0)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        AddArcBP(dpP0, dpP1, FArmDepth)
    End Sub
    Friend Sub DrawBackFlaredCutOnSleeve(ShoulderPt As modStructures.Point2d,
                                         BArmDepth As modStructures.Point2d)
        dpP0.X = ShoulderPt.X + 8
        dpP0.Y = ShoulderPt.Y
        AddLineBP(ShoulderPt, dpP0)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        AddArcBP(dpP0, dpP1, BArmDepth)
    End Sub
    ''' <summary>
    ''' This sets gdFArmTop, which DrawLowerFrontArmhole adds to gdFArmBot, so it must run first. A
    ''' cap sleeve takes precedence over the armhole type. The Racer path and unlisted types leave
    ''' gdFArmTop at its previous value.
    ''' </summary>
    Friend Sub DrawUpperFrontArmhole(NeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d,
                                     UarmMid As modStructures.Point2d, ArmscyeTop As modStructures.Point2d)
        If udtStyle.SleeveStyle = SleeveStyle.Cap Then
            'Draw mitred cap
            Locate(ShoulderPt, NeckPt, -3, P0)
            Locate(P0, ShoulderPt, 0.5, P1)
            LinePt(P0, P1, 0.5, -gdRAngle, P0)
            Locate(P0, ShoulderPt, 0.25, P1)
            P1.Y = P1.Y + 0.05
            AddArcBP(P0, P1, ShoulderPt)
            Locate(P0, ArmscyeTop, 0.25, P2)
            P2.Y = P2.Y - 0.05
            AddArcBP(P0, P2, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(P0, P2, ArmscyeTop)
        Else
            Select Case udtStyle.ArmholeType
                Case ArmholeTypes.Strapless
                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                Case ArmholeTypes.Straight, ArmholeTypes.Curved, ArmholeTypes.Deep
                    Select Case udtStyle.FNeckline
                        Case FrontNecklineTypes.Turtleneck
                            ' Turtleneck replaces the curve with a straight segment to
                            ' gdpFArmscyeInt, which must already hold a point when this runs.
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                            gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)
                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                Case ArmholeTypes.Racer ' racing/tank top strap style
                    Select Case udtStyle.FNeckline
                        Case FrontNecklineTypes.Turtleneck
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                Case ArmholeTypes.Dolman
                    Select Case udtStyle.FNeckline
                        Case FrontNecklineTypes.Turtleneck
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                            gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)
                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The lower curve runs from ArmscyeBottom through LArmMid to the arm depth, with LArmMid
    ''' chosen by GetFrontLowerArmholePoint. FArmDepth is passed ByRef but only read here.
    ''' </summary>
    Friend Sub DrawLowerFrontArmhole(ByRef ArmscyeBottom As modStructures.Point2d,
                                     ByRef FArmDepth As modStructures.Point2d)
        GetFrontLowerArmholePoint(ArmscyeBottom, FArmDepth, LArmMid)
        AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
        gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
        ' The marking at ArmscyeBottom is skipped for lingerie and for the Spaghetti Strap bodice
        ' style. This test reads BodiceStyle, while the length test below reads UStyle.
        If giGarmentType <> GarmentTypes.Lingerie Then
            If udtStyleText.BodiceStyle <> "Spaghetti Strap" Then
                Call FilledRectangleMarking(ArmscyeBottom)
            End If

        End If
        ' A Spaghetti Strap UStyle counts only the lower curve. Otherwise the total adds the
        ' gdFArmTop left by the preceding upper call.
        If udtStyleText.UStyle = "Spaghetti Strap" Then
            gdFArmLength = gdFArmBot
        Else
            gdFArmLength = gdFArmTop + gdFArmBot
        End If
    End Sub
    ''' <summary>
    ''' On the back, a turtleneck neckline is checked before the sleeve style, whereas on the front
    ''' a cap sleeve is checked first. The cap path uses the global gdpBNeckPt and +gdRAngle,
    ''' mirroring the front.
    ''' </summary>
    Friend Sub DrawUpperBackArmhole(ShoulderPt As modStructures.Point2d,
                                    UarmMid As modStructures.Point2d,
                                    ArmscyeTop As modStructures.Point2d)
        Select Case udtStyle.BNeckline
            Case BackNecklineTypes.Turtleneck
                AddLineBP(gdpBArmscyeInt, ArmscyeTop)
                gdBArmTop = LINELENGTH(gdpBArmscyeInt, ArmscyeTop)
            Case Else
                If udtStyle.SleeveStyle = SleeveStyle.Cap Then
                    'Draw the Cap mitered
                    Locate(ShoulderPt, gdpBNeckPt, -3, P0)
                    Locate(P0, ShoulderPt, 0.5, P1)
                    LinePt(P0, P1, 0.5, gdRAngle, P0)
                    Locate(P0, ShoulderPt, 0.25, P1)
                    P1.Y = P1.Y + 0.05
                    AddArcBP(P0, P1, ShoulderPt)
                    Locate(P0, ArmscyeTop, 0.25, P2)
                    P2.Y = P2.Y - 0.05
                    AddArcBP(P0, P2, ArmscyeTop)
                    gdBArmTop = LENGTHOFARC(P0, P2, ArmscyeTop)
                Else
                    Select Case udtStyle.ArmholeType
                        Case ArmholeTypes.Strapless
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                        Case ArmholeTypes.Straight, ArmholeTypes.Curved, ArmholeTypes.Deep
                            Select Case udtStyle.BDarts
                                Case BackDartType.ArmholeDart
                                    ' Armhole dart: two straight legs leave the dart opening
                                    ' undrawn. gdBArmTop sums only the shoulder-to-gdpRightBackDt
                                    ' and gdpLeftBackDt-to-ArmscyeTop segments.
                                    AddLineBP(ShoulderPt, gdpRightBackDt)
                                    AddLineBP(gdpLeftBackDt, ArmscyeTop)
                                    LegLength = LINELENGTH(ShoulderPt, gdpRightBackDt)
                                    gdBArmTop = LINELENGTH(gdpLeftBackDt, ArmscyeTop) + LegLength
                                Case BackDartType.PrincessSeam
                                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                                    gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                                Case Else
                                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                                    gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                            End Select
                        Case ArmholeTypes.Racer
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                        Case ArmholeTypes.Dolman
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The lower back curve starts at ArmscyeTop, and its marking is a filled circle shown for
    ''' every garment that is not lingerie.
    ''' </summary>
    Friend Sub DrawLowerBackArmhole(ArmscyeTop As modStructures.Point2d, BArmDepth As modStructures.Point2d)
        GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        If giGarmentType <> GarmentTypes.Lingerie Then
            Call FilledCircleMarking(ArmscyeTop)
        End If

        If udtStyleText.UStyle = "Spaghetti Strap" Then
            gdBArmLength = gdBArmBot
        Else
            gdBArmLength = gdBArmTop + gdBArmBot
        End If
    End Sub
    ''' <summary>
    ''' Estimates a sleeve width from both armhole lengths and sets DropArmHole when that width is
    ''' below udtMeas.Bicep. Each call adds 0.01 to gdCapIncrement, so repeated calls lower the
    ''' cap-height ratio step by step.
    ''' </summary>
    Friend Sub CalcArmhole(ByRef DropArmHole As Boolean)
        Dim Arm1 As Double = 0
        Dim Arm2 As Double = 0
        Dim T1 As Double = 0
        Dim T2 As Double = 0
        Dim ModLength As Double = 0
        Dim ArmDepthRatio As Double = 0
        Dim ArmholeHt As Double = 0
        Dim sngSleeveCapEase As Double = 0
        Dim nSleeveEase As Double = 0

        Try
            Select Case udtStyle.ArmholeType
                Case ArmholeTypes.Curved
                    ' Curved, Action and DeepAction add 0.15 to each length on top of
                    ' SleeveCapEase. The base ratio rises from 0.3 (Dolman) to 0.85 (DeepAction).
                    ' Types without a case leave both lengths and the base ratio at 0.
                    Arm2 = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    Arm1 = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    ArmDepthRatio = 0.5 - gdCapIncrement

                Case ArmholeTypes.Straight '2 ' Semi_Classic
                    Arm2 = gdFArmLength + udtSetting.SleeveCapEase
                    Arm1 = gdBArmLength + udtSetting.SleeveCapEase
                    ArmDepthRatio = 0.4 - gdCapIncrement

                Case ArmholeTypes.Dolman '3 ' Classic
                    Arm2 = gdFArmLength + udtSetting.SleeveCapEase
                    Arm1 = gdBArmLength + udtSetting.SleeveCapEase
                    ArmDepthRatio = 0.3 - gdCapIncrement '0.3

                Case ArmholeTypes.Action '7 ' Action
                    Arm2 = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    Arm1 = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    ArmDepthRatio = 0.7 - gdCapIncrement

                Case ArmholeTypes.DeepAction '8 ' Action
                    Arm2 = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    Arm1 = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    ArmDepthRatio = 0.85 - gdCapIncrement

            End Select
            ' gdCapIncrement is subtracted a second time here, so each 0.01 increase lowers the
            ' ratio by 0.02.
            ArmDepthRatio = ArmDepthRatio - gdCapIncrement
            ' The height uses the longer length. If the two lengths are equal, Arm1 is used.
            If Arm1 >= Arm2 Then
                ArmholeHt = Arm1 * ArmDepthRatio + udtSetting.SleeveCapHeight
            End If
            If Arm2 > Arm1 Then
                ArmholeHt = Arm2 * ArmDepthRatio + udtSetting.SleeveCapHeight
            End If

            ' Each side's horizontal reach is a right-triangle leg, sqrt(length² - height²).
            ' Example (Curved, lengths 9 and 9.5, ease 0.5, cap height 0, increment 0): Arm1 =
            ' 10.15, Arm2 = 9.65, height = 5.075, legs 8.79 and 8.21, T1 ≈ 17.0. If the height
            ' exceeds a length, Math.Sqrt returns NaN, every comparison below is false, and
            ' DropArmHole ends False.
            ModLength = Arm1 ^ 2 - ArmholeHt ^ 2
            ModLength = Math.Sqrt(ModLength)
            T2 = Arm2 ^ 2 - ArmholeHt ^ 2
            T2 = Math.Sqrt(T2)
            T1 = ModLength + T2
            ' With a hem of 12 and T1 ≈ 17.0, nSleeveEase is 12 and sngSleeveCapEase = 17.0 -
            ' (17.0 - 12) / 5 ≈ 16.0. When T1 is within the hem, the result is T1 - 0.4.
            If (T1) > udtSetting.SleeveHemCir Then
                nSleeveEase = udtSetting.SleeveHemCir
            Else
                nSleeveEase = (T1 - 2)
            End If
            sngSleeveCapEase = (T1 - ((T1 - nSleeveEase)) / 5)

            gdCapIncrement = gdCapIncrement + 0.01

            If sngSleeveCapEase < udtMeas.Bicep Then
                DropArmHole = True
            Else
                DropArmHole = False
            End If
        Catch ex As Exception
            ' If an exception occurs before the comparison, DropArmHole keeps whatever value the
            ' caller passed in.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' For ChestCir above 45, the middle point lies 0.25 right of FArmDepth at the same height.
    ''' Otherwise it lies 0.25 below the start point, and exactly 45 takes this second branch.
    ''' </summary>
    Friend Sub GetFrontLowerArmholePoint(
        ArmscyeTop As modStructures.Point2d,
        FArmDepth As modStructures.Point2d,
        ByRef LArmMid As modStructures.Point2d)
        If udtMeas.ChestCir > 45 Then
            LArmMid.X = FArmDepth.X + (0.25)
            LArmMid.Y = FArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (0.25)
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the front: for a large chest the point lies 0.25 left of BArmDepth.
    ''' </summary>
    Friend Sub GetBackLowerArmholePoint(
        ArmscyeTop As modStructures.Point2d,
        BArmDepth As modStructures.Point2d,
        ByRef LArmMid As modStructures.Point2d)
        If udtMeas.ChestCir > 45 Then
            LArmMid.X = BArmDepth.X - (0.25)
            LArmMid.Y = BArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (0.25)
        End If
    End Sub
End Module
