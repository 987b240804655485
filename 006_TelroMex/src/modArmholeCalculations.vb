''' <summary>
''' Draws the front and back armhole curves of a bodice pattern for the chosen armhole style, stores
''' their lengths in shared globals, and uses those lengths to size a sleeve cap. DrawFrontArmhole
''' and DrawBackArmhole derive the under-arm and armscye points from the shoulder and arm-depth
''' points. They then pass these points to the upper and lower helpers, which add arcs or lines and
''' store the top and bottom lengths. Each lower helper must run after its upper helper, because it
''' adds the stored top length to the bottom length to give gdFArmLength or gdBArmLength.
''' CalcArmhole then reads both totals to set DropArmHole.
''' </summary>
Module modArmholeCalculations

#Region "Variables"
    ''' <summary>
    ''' Scratch points and values shared by the methods below. Inside a method that has a parameter
    ''' with the same name, that name refers to the parameter and not to the field.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    ''' <summary>
    ''' Holds an intermediate segment length; each use assigns it before reading it.
    ''' </summary>
    Private LegLength As Double
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private dAngle As Double
    Private BHip As Double
    Private NeckPt As Point2d
    Private BNeckPt As Point2d
    Private ShoulderPt As Point2d
    Private UarmMid As Point2d
    Private LArmMid As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    ''' <summary>
    ''' ShoulderRight and ShoulderLeft are only passed to DrawFrontShoulderLine in the drop-shoulder
    ''' front case.
    ''' </summary>
    Private ShoulderRight As Point2d
    Private ShoulderLeft As Point2d
#End Region

    ''' <summary>
    ''' UarmMid, ArmscyeTop and ArmscyeBottom are ByRef, so the points computed here go back to the
    ''' caller. FArmDepth can also come back changed when GetFrontLowerArmholePoint applies a tummy
    ''' adjustment. Armhole types without a case here draw nothing but still record gdpFArmDepth.
    ''' </summary>
    Friend Sub DrawFrontArmhole(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d,
                                ByVal dFChest As Double, ByRef FArmDepth As Point2d,
                                ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)

        ' The under-arm midpoint sits 0.125 past the shoulder in X and 0.75 below it; the back
        ' mirrors this with -0.125.
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ' ArmscyeTop is halfway down from shoulder to arm depth, shifted by FChestLevel. For
        ' example, shoulder Y 10, depth Y 2 and FChestLevel 0 give 10 - (8 / 2) = 6.
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2)) + udtSetting.FChestLevel

        ' Select Case True runs only the first case whose test is true, so each armhole type takes
        ' one branch.
        Select Case True
            ' Halter moves ArmscyeTop to just 0.25 below the shoulder and draws a single arc down
            ' to the arm depth. Its length goes straight into gdFArmLength, with no split into top
            ' and bottom.
            Case udtStyle.ArmholeType = ArmholeType.Halter
                ArmscyeTop.X = ShoulderPt.X
                ArmscyeTop.Y = ShoulderPt.Y - 0.25

                AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
                gdFArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)

            Case udtStyle.ArmholeType = ArmholeType.ShallowScoop
                ' When FDarts is 0 or unlisted, the lower curve starts at ArmscyeTop. For 4, 5, 6
                ' and 7, ArmscyeBottom keeps the value the caller passed in.
                Select Case True
                    Case udtStyle.FDarts = 0
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                    Case udtStyle.FDarts = 5
                        LArmMid.X = ArmscyeBottom.X
                        LArmMid.Y = ArmscyeBottom.Y - 0.25
                    ' These dart counts replace UarmMid with a point Locate derives from the
                    ' shoulder and ArmscyeTop using 0.25, then shift it 0.06 in X, which changes
                    ' the middle point of the upper arc.
                    Case udtStyle.FDarts = 4, udtStyle.FDarts = 6, udtStyle.FDarts = 7
                        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
                        UarmMid.X = UarmMid.X + 0.06
                    Case Else
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                End Select

                '----Draw and measure steep front armhole
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                ' FArmDepth is passed ByRef, so if a tummy adjustment recomputes it below, that
                ' adjusted point is what gdpFArmDepth records at the end.
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            Case udtStyle.ArmholeType = ArmholeType.DeepScoop
                Select Case True
                    Case udtStyle.FDarts = 0
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                    Case udtStyle.FDarts = 5
                    Case udtStyle.FDarts = 4, udtStyle.FDarts = 6, udtStyle.FDarts = 7
                        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
                        UarmMid.X = UarmMid.X + 0.06
                    Case Else
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                End Select

                '----Draw and measure steep front armhole
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            Case udtStyle.ArmholeType = ArmholeType.DropShoulder
                'Locate floating shoulder
                ShoulderPt.X = -dFChest
                ShoulderPt.Y = NeckPt.Y

                '----Draw Front Shoulder Line
                DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

                '----Draw Front Drop Shoulder
                AddLineBP(ShoulderPt, FArmDepth)

            ' Square always starts the lower curve exactly at ArmscyeTop, whatever FDarts is.
            Case udtStyle.ArmholeType = ArmholeType.Square
                'RECTANGULAR ARMHOLE
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y

                '----Draw and measure steep front armhole
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
        End Select

        ' The final arm-depth point, adjusted or not, is published in gdpFArmDepth for later
        ' steps.
        gdpFArmDepth.X = FArmDepth.X
        gdpFArmDepth.Y = FArmDepth.Y

    End Sub
    ''' <summary>
    ''' Back counterpart of DrawFrontArmhole. Here UarmMid and ArmscyeTop are the module fields
    ''' rather than parameters, so the computed points stay in the module and are not returned. The
    ''' lower back curve starts at ArmscyeTop, with no separate bottom point.
    ''' </summary>
    Friend Sub DrawBackArmhole(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d, ByRef BArmDepth As Point2d)

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ' The X offsets run opposite to the front: the back chest width is added where the front's
        ' is subtracted.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2)) + udtSetting.BChestLevel

        Select Case True
            Case udtStyle.ArmholeType = ArmholeType.Halter
                ArmscyeTop.X = ShoulderPt.X
                ArmscyeTop.Y = ShoulderPt.Y - 0.25

                AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)
                gdBArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)

            Case udtStyle.ArmholeType = ArmholeType.DeepScoop,
                 udtStyle.ArmholeType = ArmholeType.ShallowScoop
                '----Draw and measure steep Back armhole
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

            ' Armhole type 5 places the back shoulder at neck height, offset by gdFShLth from the
            ' back neck, then drops straight to BArmDepth. gdFShLth must already hold its value
            ' when this branch runs.
            Case udtStyle.ArmholeType = 5
                'Locate floating shoulder
                ShoulderPt.X = BNeckPt.X + gdFShLth
                ShoulderPt.Y = BNeckPt.Y

                '----Draw Back Shoulder Line
                DrawBackShoulderLine(BNeckPt, ShoulderPt)

                '----Draw Back Drop Shoulder
                AddLineBP(ShoulderPt, BArmDepth)

            Case udtStyle.ArmholeType = ArmholeType.Square
                '----Draw and measure steep Back armhole
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        End Select

        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

    End Sub
    Friend Sub DrawFrontFlaredCutOnSleeve(ByVal ShoulderPt As Point2d, ByVal FArmDepth As Point2d)
        dpP0.X = ShoulderPt.X - 8
        dpP0.Y = ShoulderPt.Y
        AddLineBP(ShoulderPt, dpP0)

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        AddArcBP(dpP0, dpP1, FArmDepth)

    End Sub
    ''' <summary>
    ''' Mirror of the front version, extending 8 units toward positive X.
    ''' </summary>
    Friend Sub DrawBackFlaredCutOnSleeve(ByVal ShoulderPt As Point2d, ByVal BArmDepth As Point2d)
        dpP0.X = ShoulderPt.X + 8
        dpP0.Y = ShoulderPt.Y
        AddLineBP(ShoulderPt, dpP0)

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        AddArcBP(dpP0, dpP1, BArmDepth)

    End Sub
    Friend Sub DrawUpperFrontArmhole(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal UarmMid As Point2d, ByVal ArmscyeTop As Point2d)
        ' Sleeve style 27 builds a notch point P0 from the shoulder and neck points. It draws one
        ' half arc from P0 back to the shoulder and another from P0 to ArmscyeTop, and only the
        ' second is measured into gdFArmTop. Each arc's middle point is placed 0.25 from P0 and
        ' then raised or lowered by 0.05.
        If udtStyle.SleeveStyle = 27 Then
            'Notch
            Locate(ShoulderPt, NeckPt, -3, P0)
            Locate(P0, ShoulderPt, 0.5, P1)
            ' The front turns by -gdRAngle where the back uses +gdRAngle, mirroring the notch.
            LinePt(P0, P1, 0.5, -gdRAngle, P0)
            Locate(P0, ShoulderPt, 0.25, P1)
            P1.Y = P1.Y + 0.05

            'Draw half notch
            AddArcBP(P0, P1, ShoulderPt)

            'MD ArmscyeTop
            Locate(P0, ArmscyeTop, 0.25, P2)
            P2.Y = P2.Y - 0.05

            'Draw half arc
            AddArcBP(P0, P2, ArmscyeTop)

            'Find length of armhole
            gdFArmTop = LENGTHOFARC(P0, P2, ArmscyeTop)
        Else

            Select Case True
                Case udtStyle.ArmholeType = ArmholeType.Rounded
                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                Case udtStyle.ArmholeType = ArmholeType.DeepScoop,
                     udtStyle.ArmholeType = ArmholeType.ShallowScoop,
                     udtStyle.ArmholeType = ArmholeType.Square
                    ' DipNecklineE replaces the arc with a straight line from ArmscyeTop to the
                    ' shared point gdpFArmscyeInt, which must already be set.
                    Select Case udtStyle.FNeckline
                        Case FrontNeckline.DipNecklineE
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                            gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)
                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                ' Drop shoulder draws the same shapes as the other cases but does not assign
                ' gdFArmTop.
                Case udtStyle.ArmholeType = ArmholeType.DropShoulder
                    Select Case udtStyle.FNeckline
                        Case FrontNeckline.DipNecklineE
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                Case udtStyle.ArmholeType = ArmholeType.Halter
                    Select Case udtStyle.FNeckline
                        Case FrontNeckline.DipNecklineE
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
    ''' The first argument is where the lower curve starts, even though GetFrontLowerArmholePoint
    ''' calls that parameter ArmscyeTop.
    ''' </summary>
    Friend Sub DrawLowerFrontArmhole(ByRef ArmscyeBottom As Point2d, ByRef FArmDepth As Point2d)
        ' Fills the module field LArmMid and may recompute FArmDepth; these become the arc's
        ' middle point and end point.
        GetFrontLowerArmholePoint(ArmscyeBottom, FArmDepth, LArmMid)
        AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
        gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
        ' The filled rectangle marking at the start of the curve is skipped for leotards and when
        ' the leotard style text is "Spaghetti Strap".
        If giGarmentType <> GarmentType.Leotard Then
            If udtStyleText.LeotardStyle <> "Spaghetti Strap" Then
                FilledRectangleMarking(ArmscyeBottom)
            End If

        End If
        ' For a "Spaghetti Strap" UStyle only the lower curve counts. Otherwise the total is top
        ' plus bottom, e.g. 4.1 + 3.2 = 7.3.
        If udtStyleText.UStyle = "Spaghetti Strap" Then
            gdFArmLength = gdFArmBot
        Else
            gdFArmLength = gdFArmTop + gdFArmBot
        End If

    End Sub
    Friend Sub DrawUpperBackArmhole(ByVal ShoulderPt As Point2d, ByVal UarmMid As Point2d, ByVal ArmscyeTop As Point2d)

        ' Unlike the front, the dip neckline is checked before sleeve style 27, so a dip back
        ' neckline never gets the notch.
        Select Case udtStyle.BNeckline
            Case BackNeckline.DipNecklineE
                AddLineBP(gdpBArmscyeInt, ArmscyeTop)
                gdBArmTop = LINELENGTH(gdpBArmscyeInt, ArmscyeTop)
            Case Else
                ' The notch reads the back neck point from the global gdpBNeckPt, not from a
                ' parameter.
                If udtStyle.SleeveStyle = 27 Then
                    'Notch
                    Locate(ShoulderPt, gdpBNeckPt, -3, P0)
                    Locate(P0, ShoulderPt, 0.5, P1)
                    LinePt(P0, P1, 0.5, gdRAngle, P0)
                    Locate(P0, ShoulderPt, 0.25, P1)
                    P1.Y = P1.Y + 0.05

                    'Draw half notch
                    AddArcBP(P0, P1, ShoulderPt)

                    'MD ArmscyeTop
                    Locate(P0, ArmscyeTop, 0.25, P2)
                    P2.Y = P2.Y - 0.05
                    'Draw half arc
                    AddArcBP(P0, P2, ArmscyeTop)
                    gdBArmTop = LENGTHOFARC(P0, P2, ArmscyeTop)

                Else
                    Select Case True
                        Case (udtStyle.ArmholeType = ArmholeType.Rounded)
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                        Case (udtStyle.ArmholeType = ArmholeType.DeepScoop),
                             (udtStyle.ArmholeType = ArmholeType.ShallowScoop),
                             (udtStyle.ArmholeType = ArmholeType.Square)

                            ' RightBack draws two straight legs that end at the dart points
                            ' gdpRightBackDt and gdpLeftBackDt. The gap between them is neither
                            ' drawn nor measured, and gdBArmTop is the sum of the two legs.
                            Select Case udtStyle.BDarts
                                Case BackDarts.RightBack
                                    AddLineBP(ShoulderPt, gdpRightBackDt)
                                    AddLineBP(gdpLeftBackDt, ArmscyeTop)
                                    LegLength = LINELENGTH(ShoulderPt, gdpRightBackDt)
                                    gdBArmTop = LINELENGTH(gdpLeftBackDt, ArmscyeTop) + LegLength
                                Case BackDarts.BandO
                                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                                    gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                                Case Else
                                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                                    gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                            End Select

                        Case (udtStyle.ArmholeType = ArmholeType.DropShoulder)
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

                        Case (udtStyle.ArmholeType = ArmholeType.Halter)
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Here BArmDepth is ByVal and is never recomputed, because the back lower point has no tummy
    ''' adjustment.
    ''' </summary>
    Friend Sub DrawLowerBackArmhole(ByVal ArmscyeTop As Point2d, ByVal BArmDepth As Point2d)
        GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        ' The back marks its start with a filled circle where the front uses a rectangle, and it
        ' has no leotard-style check.
        If giGarmentType <> GarmentType.Leotard Then
            FilledCircleMarking(ArmscyeTop)
        End If
        If udtStyleText.UStyle = "Spaghetti Strap" Then
            gdBArmLength = gdBArmBot
        Else
            gdBArmLength = gdBArmTop + gdBArmBot
        End If

    End Sub
    ''' <summary>
    ''' Estimates the sleeve width across the cap from the two armhole lengths. DropArmHole is set
    ''' when the derived cap point falls short of the bicep measurement.
    ''' </summary>
    Friend Sub CalcArmhole(ByRef DropArmHole As Boolean)
        Try
            Dim dpCapPt As Double
            Dim dHalfShTop As Double
            Dim dHalfShBot As Double
            Dim dScyeHalfShCir As Double
            Dim dShCir As Double
            Dim dHalfBShLth As Double
            Dim dNewCir As Double
            Dim Frontpt As Double
            Dim dCapFactor As Double



            ' CALCULATE SLEEVE CAP Between Notches
            Select Case True
                ' Each type adds the sleeve cap ease to both lengths, plus 0.15 for the deep scoop
                ' and types 7 and 8, and picks a base cap factor. Types that match no case leave
                ' both lengths at 0.
                Case udtStyle.ArmholeType = ArmholeType.DeepScoop
                    dShCir = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    dHalfBShLth = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dCapFactor = 0.5 - gdCapIncrement
                Case udtStyle.ArmholeType = ArmholeType.ShallowScoop
                    dShCir = gdFArmLength + udtSetting.SleeveCapEase
                    dHalfBShLth = gdBArmLength + udtSetting.SleeveCapEase
                    dCapFactor = 0.4 - gdCapIncrement
                Case udtStyle.ArmholeType = ArmholeType.Halter
                    dShCir = gdFArmLength + udtSetting.SleeveCapEase
                    dHalfBShLth = gdBArmLength + udtSetting.SleeveCapEase
                    dCapFactor = 0.3 - gdCapIncrement
                Case udtStyle.ArmholeType = 7
                    dShCir = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    dHalfBShLth = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dCapFactor = 0.7 - gdCapIncrement
                Case udtStyle.ArmholeType = 8
                    dShCir = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    dHalfBShLth = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dCapFactor = 0.85 - gdCapIncrement
            End Select

            ' The increment is taken off a second time here, so the factor is the base minus twice
            ' gdCapIncrement; for example, a base of 0.5 with an increment of 0.03 gives 0.44.
            dCapFactor -= gdCapIncrement
            ' The longer of the front and back lengths sets the cap height. If the two are equal
            ' the back length is used.
            If dHalfBShLth >= dShCir Then dScyeHalfShCir = (dHalfBShLth * dCapFactor) + (udtSetting.SleeveCapHeight)
            If dShCir > dHalfBShLth Then dScyeHalfShCir = (dShCir * dCapFactor) + (udtSetting.SleeveCapHeight)

            ' compute twice half length
            dHalfShTop = Math.Sqrt((dHalfBShLth ^ 2) - (dScyeHalfShCir ^ 2))
            ' Each half width is the horizontal leg of a right triangle whose hypotenuse is an
            ' armhole length and whose height is the cap height. With back 9, front 8.5, factor
            ' 0.5 and SleeveCapHeight 0.5, the height is 5, so sqrt(81 − 25) ≈ 7.48 plus
            ' sqrt(72.25 − 25) ≈ 6.87 gives dNewCir ≈ 14.35. Math.Sqrt returns NaN instead of
            ' throwing when the height exceeds a length, and every comparison with NaN is false,
            ' so DropArmHole then ends False.
            dHalfShBot = Math.Sqrt((dShCir ^ 2) - (dScyeHalfShCir ^ 2))
            dNewCir = dHalfShTop + dHalfShBot

            If dNewCir > udtSetting.SleeveHemCir Then
                Frontpt = udtSetting.SleeveHemCir
            Else
                Frontpt = dNewCir - 2
            End If

            ' The cap point sits a fifth of the way from dNewCir toward Frontpt; with dNewCir
            ' 14.35 and a hem of 12 it is 14.35 − 2.35 / 5 = 13.88. When dNewCir does not exceed
            ' the hem, Frontpt is dNewCir − 2, so the cap point is dNewCir − 0.4.
            dpCapPt = dNewCir - ((dNewCir - Frontpt) / 5)
            ' The next call therefore works with a factor 0.02 lower, which gives a lower cap
            ' height and longer horizontal legs.
            gdCapIncrement += 0.01

            If dpCapPt < udtMeas.Bicep Then
                DropArmHole = True
            Else
                DropArmHole = False
            End If

        Catch ex As Exception
            ' On an exception, DropArmHole keeps the value the caller passed in, because both of
            ' its assignments come last.
            Dim currentMethod = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the middle point of the lower front curve. A positive TummyAdj also recomputes
    ''' FArmDepth.
    ''' </summary>
    Friend Sub GetFrontLowerArmholePoint(ByVal ArmscyeTop As Point2d, ByRef FArmDepth As Point2d, ByRef LArmMid As Point2d)

        If udtSetting.TummyAdj > 0 Then
            dpP0.X = ArmscyeTop.X
            ' dpP0 lies straight below the first argument at Y = -FinLength, giving the line that
            ' INCHtoRAD uses to turn TummyAdj into an angle.
            dpP0.Y = 0 - udtSetting.FinLength

            gdTummyAdjAngle = INCHtoRAD(ArmscyeTop, dpP0, udtSetting.TummyAdj)

            LegLength = LINELENGTH(ArmscyeTop, FArmDepth)
            ' LinePt rebuilds FArmDepth from the first argument using the same length LegLength
            ' and -gdTummyAdjAngle, and the new point returns to the caller through ByRef.
            LinePt(ArmscyeTop, FArmDepth, LegLength, -gdTummyAdjAngle, FArmDepth)

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' LArmMid starts 0.25 below and is then placed by LinePt with -0.25 and the same
            ' angle.
            LinePt(ArmscyeTop, LArmMid, -0.25, -gdTummyAdjAngle, LArmMid)

        Else
            ' Above a chest circumference of 45, the middle point sits beside FArmDepth, 0.25 away
            ' in X at the same height. Exactly 45 takes the other branch, 0.25 below the start.
            If udtMeas.ChestCir > 45 Then
                'Large Bust Look at apex slashing
                LArmMid.X = FArmDepth.X + 0.25
                LArmMid.Y = FArmDepth.Y

            Else
                LArmMid.X = ArmscyeTop.X
                LArmMid.Y = ArmscyeTop.Y - 0.25
            End If
        End If


    End Sub
    ''' <summary>
    ''' Back version without a tummy adjustment. For large chests, LArmMid sits 0.25 from BArmDepth
    ''' in the X direction opposite to the front.
    ''' </summary>
    Friend Sub GetBackLowerArmholePoint(ByVal ArmscyeTop As Point2d, ByVal BArmDepth As Point2d, ByRef LArmMid As Point2d)
        If udtMeas.ChestCir > 45 Then
            'Large ButtLook at apex slashing too
            LArmMid.X = BArmDepth.X - 0.25
            LArmMid.Y = BArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If
    End Sub
End Module
