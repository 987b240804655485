''' <summary>
''' Builds the front and back armhole curves of a bodice pattern and keeps their lengths in globals
''' for sleeve drafting, with udtStyle.ArmholeType choosing the curve shape. CalcFrontArmhole and
''' CalcBackArmhole place the guide points and measure the curves without drawing; the front must
''' run first, because the back reads gdFShLth. The Draw routines add the segments, each upper
''' routine setting gdFArmTop or gdBArmTop before its lower routine sums top and bottom into
''' gdFArmLength or gdBArmLength. CalcArmhole turns those lengths into a cap width and sets
''' DropArmHole. Module-level points serve as scratch shared across routines, chiefly LArmMid.
''' </summary>
Module modArmholeCalculations

    ''' <summary>
    ''' Scratch points for the sleeve style 16 shoulder notch; the front and back upper routines
    ''' overwrite the same three on each call.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private LegLength As Double
    ''' <summary>
    ''' Start and bend points of the flared cut-on sleeve line, shared by the front and back flared
    ''' routines.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private dAngle As Double
    Private BHip As Double
    ''' <summary>
    ''' Filled by CalcFrontArmhole and then CalcBackArmhole, so the back call overwrites the front
    ''' values of ShoulderPt, UarmMid and LArmMid. In DrawFrontArmhole, DrawBackArmhole and
    ''' DrawLiningFrontArmhole, LArmMid is not a parameter, so those routines read and write this
    ''' field.
    ''' </summary>
    Private NeckPt As Point2d
    Private BNeckPt As Point2d
    Private ShoulderPt As Point2d
    Private UarmMid As Point2d
    Private LArmMid As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    ''' <summary>
    ''' Passed to DrawFrontShoulderLine only for the type 5 front armhole.
    ''' </summary>
    Private ShoulderRight As Point2d
    Private ShoulderLeft As Point2d

    '********************************************************************************************************
    '
    'Procedure Name:  DrawFrontArmhole
    '
    'Purpose: This procedure draws the front armhole.
    '********************************************************************************************************

    Friend Sub DrawFrontArmhole(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal dFChest As Double,
                                ByRef FArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d,
                                ByRef ArmscyeBottom As Point2d)

        ' Types 1, 2 and 4 copy ArmscyeTop into ArmscyeBottom, so ArmscyeTop must already hold a
        ' computed point, such as the one from CalcFrontArmhole. Types outside 1 to 5 draw nothing
        ' but still reach the copy of FArmDepth into gdpFArmDepth at the end.
        Select Case udtStyle.ArmholeType
            Case Is = 3
                ' Type 3 draws one arc from the shoulder, bending through a point 0.25 below it,
                ' down to the arm depth. It sets gdFArmLength straight from that arc with no top
                ' and bottom split, and because ArmscyeTop is ByRef, the caller sees the new
                ' point.
                ArmscyeTop.X = ShoulderPt.X
                ArmscyeTop.Y = ShoulderPt.Y - 0.25
                AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
                gdFArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)

            Case Is = 2
                ' Both FDarts branches set the same points: the bottom joins the top and the lower
                ' middle sits 0.25 below it. For example, a top at (-5, 14) gives a middle at (-5,
                ' 13.75).
                Select Case udtStyle.FDarts
                    Case Is = 0
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                        LArmMid.X = ArmscyeTop.X
                        LArmMid.Y = ArmscyeTop.Y - 0.25
                    Case Else
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                        LArmMid.X = ArmscyeTop.X
                        LArmMid.Y = ArmscyeTop.Y - 0.25
                End Select
                ' The upper curve must be drawn before the lower one, because
                ' DrawLowerFrontArmhole adds the gdFArmTop that this call sets.
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)

            Case Is = 1
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y
                ' The lower middle depends on chest size, following the rule in
                ' GetFrontLowerArmholePoint.
                GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)
                ' Sleeve style 20 replaces both curves with the flared cut-on shape, which stores
                ' no length, so gdFArmLength keeps its earlier value.
                If udtStyle.SleeveStyle = 20 Then
                    DrawFrontFlaredCutOnSleeve(ShoulderPt, FArmDepth)
                Else
                    DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)
                End If

            Case Is = 5
                ' Only the local copy of ShoulderPt moves, to the chest width and level with the
                ' neck; dFChest 9 and neck Y 20 give (-9, 20). The armhole is then a straight line
                ' down to the arm depth, and this routine sets no armhole length.
                ShoulderPt.X = -dFChest
                ShoulderPt.Y = NeckPt.Y
                DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
                AddLineBP(ShoulderPt, FArmDepth)

            Case Is = 4
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y
                GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)
        End Select

        ' Publishes the arm depth for other routines, whichever type was drawn.
        gdpFArmDepth.X = FArmDepth.X
        gdpFArmDepth.Y = FArmDepth.Y

    End Sub

    '********************************************************************************************************
    '
    'Procedure Name:  DrawBackArmhole
    '
    'Purpose: This procedure draws the back armhole.
    '********************************************************************************************************

    Friend Sub DrawBackArmhole(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d, ByRef dBChest As Double,
                               ByRef BArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d)
        ' Mirrors the front dispatch, but the back has no separate bottom point: the lower arc
        ' starts at ArmscyeTop itself. Types 1 and 2 share one branch.
        Select Case udtStyle.ArmholeType
            Case Is = 3
                ' As on the front, type 3 is a single arc bending 0.25 below the shoulder, and it
                ' sets the whole length directly.
                ArmscyeTop.X = ShoulderPt.X
                ArmscyeTop.Y = ShoulderPt.Y - 0.25
                AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)
                gdBArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)

            Case Is = 1, 2
                If udtStyle.SleeveStyle = 20 Then
                    DrawBackFlaredCutOnSleeve(ShoulderPt, BArmDepth)
                Else
                    ' GetBackLowerArmholePoint writes the module LArmMid, which
                    ' DrawLowerBackArmhole then receives.
                    GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)
                    DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                    DrawLowerBackArmhole(ArmscyeTop, LArmMid, BArmDepth)
                End If

            Case Is = 5
                ' Uses gdFShLth from CalcFrontArmhole, so the back shoulder runs level with the
                ' back neck at the front shoulder length. For example, neck X 2 and length 5 give
                ' X 7. Only the local ShoulderPt changes.
                ShoulderPt.X = BNeckPt.X + gdFShLth
                ShoulderPt.Y = BNeckPt.Y
                DrawBackShoulderLine(BNeckPt, ShoulderPt)
                AddLineBP(ShoulderPt, BArmDepth)

            Case Is = 4
                GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, LArmMid, BArmDepth)
        End Select

        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

    End Sub

    '********************************************************************************************************
    '
    'Procedure Name:  DrawLiningFrontArmhole
    '
    'Purpose: This procedure draws the lining front armhole.
    '********************************************************************************************************

    Friend Sub DrawLiningFrontArmhole(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal dFChest As Double,
                                      ByVal dDepth As Double, ByRef FArmDepth As Point2d, ByVal dArmShelf As Double,
                                      ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)
        ' Handles only types 1 and 2, and any other type draws nothing. Both keep ArmscyeTop.Y as
        ' passed, so the caller fixes its height.
        Select Case udtStyle.ArmholeType
            Case Is = 2
                ' For the same ShoulderPt, this X is 0.125 less than the ShoulderPt.X + 0.375 -
                ' FChestWidth that CalcFrontArmhole produces.
                ArmscyeTop.X = ShoulderPt.X + 0.25 - udtSetting.FChestWidth
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y
                LArmMid.X = ArmscyeTop.X
                LArmMid.Y = ArmscyeTop.Y - 0.25
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)
            Case Is = 1
                ' Type 1 keeps the passed X and always puts the lower middle 0.25 below the top,
                ' skipping the chest-size test of the main front armhole.
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y
                LArmMid.X = ArmscyeTop.X
                LArmMid.Y = ArmscyeTop.Y - 0.25
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)
        End Select

    End Sub

    '********************************************************************************************************
    '
    'Procedure Name: DrawUpperFrontArmhole
    '
    'Purpose: This procedure draws the upper portion of the front armhole.
    '********************************************************************************************************

    Friend Sub DrawUpperFrontArmhole(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal UarmMid As Point2d,
                                     ByVal ArmscyeTop As Point2d)

        ' Sleeve style 16 takes precedence over ArmholeType and draws a notched shoulder. P0 is
        ' placed with Locate from ShoulderPt and NeckPt at -3, then shifted 0.5 by LinePt at
        ' -gdRAngle, and two shallow arcs leave P0.
        If udtStyle.SleeveStyle = 16 Then
            Locate(ShoulderPt, NeckPt, -3, P0)
            Locate(P0, ShoulderPt, 0.5, P1)
            LinePt(P0, P1, 0.5, -gdRAngle, P0)
            Locate(P0, ShoulderPt, 0.25, P1)
            ' The 0.05 lift bows the arc toward the shoulder; the 0.05 drop below bows the arc to
            ' ArmscyeTop the other way.
            P1.Y = P1.Y + 0.05
            AddArcBP(P0, P1, ShoulderPt)
            Locate(P0, ArmscyeTop, 0.25, P2)
            P2.Y = P2.Y - 0.05
            AddArcBP(P0, P2, ArmscyeTop)
            ' Only the arc from P0 to ArmscyeTop counts in gdFArmTop; the piece back to the
            ' shoulder is left out.
            gdFArmTop = LENGTHOFARC(P0, P2, ArmscyeTop)
            Exit Sub
        End If

        Select Case udtStyle.ArmholeType
            Case Is = 0
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case Is = 1, 2, 4
                Select Case udtStyle.FNeckline
                    ' Front neckline 22 replaces the upper curve with a straight line from
                    ' ArmscyeTop to gdpFArmscyeInt, which must be set beforehand.
                    Case Is = 22
                        AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)
                    Case Else
                        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                End Select
            ' Type 5 draws but leaves gdFArmTop unchanged, so a later DrawLowerFrontArmhole adds
            ' whatever value it held.
            Case Is = 5
                Select Case udtStyle.FNeckline
                    Case Is = 22
                        AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                    Case Else
                        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                End Select
            Case Is = 3
                Select Case udtStyle.FNeckline
                    Case Is = 22
                        AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)
                    Case Else
                        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                End Select

        End Select

    End Sub

    '********************************************************************************************************
    '
    'Procedure Name: DrawLowerFrontArmhole
    '
    'Purpose: This procedure draws the lower portion of the front armhole.
    '********************************************************************************************************

    Friend Sub DrawLowerFrontArmhole(ByRef ArmscyeBottom As Point2d, ByRef LArmMid As Point2d, ByRef FArmDepth As Point2d)

        ' Needs gdFArmTop already set by DrawUpperFrontArmhole or CalcFrontArmhole, since the
        ' total is that top plus this bottom arc. The filled rectangle marks the join at
        ' ArmscyeBottom.
        AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
        gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
        FilledRectangleMarking(ArmscyeBottom)
        gdFArmLength = gdFArmTop + gdFArmBot

    End Sub

    '********************************************************************************************************
    '
    'Procedure Name: DrawUpperBackArmhole
    '
    'Purpose: This procedure draws the upper portion of the back armhole.
    '********************************************************************************************************

    Friend Sub DrawUpperBackArmhole(ByVal ShoulderPt As Point2d, ByVal UarmMid As Point2d, ByVal ArmscyeTop As Point2d)

        ' Back neckline 16 is tested first and wins even over sleeve style 16: the upper curve
        ' becomes a straight line from gdpBArmscyeInt to ArmscyeTop.
        Select Case udtStyle.BNeckline
            Case Is = 16
                AddLineBP(gdpBArmscyeInt, ArmscyeTop)
                gdBArmTop = LINELENGTH(gdpBArmscyeInt, ArmscyeTop)
                Exit Sub
        End Select

        If udtStyle.SleeveStyle = 16 Then
            ' Uses the same notch as the front, but measured from the global gdpBNeckPt and turned
            ' by +gdRAngle, mirroring the front's -gdRAngle.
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
            Exit Sub
        End If

        ' Every listed type draws the same arc. Types outside 0 to 5 draw nothing and leave
        ' gdBArmTop as it was.
        Select Case udtStyle.ArmholeType
            Case Is = 0
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case Is = 1, 2, 4
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case Is = 5
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case Is = 3


                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        End Select

    End Sub

    '********************************************************************************************************
    '
    'Procedure Name: DrawLowerBackArmhole
    '
    'Purpose: This procedure draws the lower portion of the back armhole.
    '********************************************************************************************************

    Friend Sub DrawLowerBackArmhole(ByVal ArmscyeTop As Point2d, ByVal LArmMid As Point2d, ByVal BArmDepth As Point2d)

        ' The lower arc starts at ArmscyeTop, so the filled circle marks the point where the upper
        ' curve ends. The total relies on gdBArmTop having been set first.
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        FilledCircleMarking(ArmscyeTop)

        gdBArmLength = gdBArmTop + gdBArmBot

    End Sub

    '********************************************************************************************************
    '
    'Procedure Name: CalcArmhole
    '
    'Purpose: This procedure calculates the height of the armcap.
    '********************************************************************************************************

    Friend Sub CalcArmhole(ByRef DropArmHole As Boolean)
        ' Converts the armhole lengths into a sleeve cap width and sets DropArmHole when that
        ' width falls short of the bicep plus 0.75. An exception goes to GeneralError, and
        ' DropArmHole then keeps the value the caller passed.
        Try
            Dim FCh As Double
            Dim BCh As Double
            Dim dArcLen As Double
            Dim dArmCapHt As Double
            Dim dMaxRd As Double
            Dim Ht As Double
            Dim Wd As Double
            Dim dHem As Double
            ' Each type adds ease to both lengths and picks a height ratio reduced by
            ' gdCapIncrement. Types other than 1, 2, 3, 7 and 8 leave FCh, BCh and dMaxRd at zero.
            Select Case udtStyle.ArmholeType
                Case Is = 1
                    FCh = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    BCh = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dMaxRd = 0.7 - gdCapIncrement
                Case Is = 2
                    FCh = gdFArmLength + udtSetting.SleeveCapEase
                    BCh = gdBArmLength + udtSetting.SleeveCapEase
                    dMaxRd = 0.5 - gdCapIncrement
                Case Is = 3
                    FCh = gdFArmLength + udtSetting.SleeveCapEase
                    BCh = gdBArmLength + udtSetting.SleeveCapEase
                    dMaxRd = 0.3 - gdCapIncrement
                Case Is = 7
                    FCh = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    BCh = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dMaxRd = 0.7 - gdCapIncrement
                Case Is = 8
                    FCh = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    BCh = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dMaxRd = 0.85 - gdCapIncrement
            End Select

            ' Here we pick the largest circle from the Armhole and set it as the diameter of the cap

            Ht = ((FCh + BCh) / 2) * dMaxRd + udtSetting.SleeveCapHeight
            ' Here I decrease the radius to decrease the cap height
            dMaxRd = dMaxRd - gdCapIncrement

            ' The longer side sets the height; only when FCh equals BCh does the averaged value
            ' with SleeveCapHeight above survive.
            If (FCh > BCh) Then Ht = FCh * dMaxRd
            If (BCh > FCh) Then Ht = BCh * dMaxRd

            ' Each length is a hypotenuse with Ht as one leg, so the other legs give the front and
            ' back cap widths. For example, type 2 with lengths 9 and 10, ease 0.5 and
            ' gdCapIncrement 0 gives FCh 9.5, BCh 10.5, Ht 5.25, widths 7.92 and 9.09, and Wd
            ' 17.01.
            dArcLen = Math.Sqrt((FCh ^ 2) - (Ht ^ 2))
            dHem = Math.Sqrt((BCh ^ 2) - (Ht ^ 2))
            Wd = dArcLen + dHem

            ' The limit is the hem circumference, or 2 under Wd, and the next step moves only a
            ' fifth of the way from Wd toward it. Wd 17.01 and hem 12 give 17.01 - 5.01/5 = 16.01.
            If (Wd > udtSetting.SleeveHemCir) Then
                dArmCapHt = udtSetting.SleeveHemCir
            Else
                dArmCapHt = Wd - 2
            End If

            dArmCapHt = Wd - ((Wd - dArmCapHt) / 5)
            ' Each call raises gdCapIncrement by 0.01, so repeated calls lower the ratio and Ht,
            ' which widens the cap.
            gdCapIncrement = gdCapIncrement + 0.01

            ' With the example's 16.01 and a bicep of 15, the width passes, since it is at least
            ' 15.75, and DropArmHole is cleared.
            If dArmCapHt < udtMeas.Bicep + 0.75 Then
                DropArmHole = True
            Else
                DropArmHole = False
            End If

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the front armhole with a cut-on sleeve line: a straight run 8 units left of the
    ''' shoulder at its height, then an arc bending 0.25 below that end down to FArmDepth. No length
    ''' global is set.
    ''' </summary>
    Friend Sub DrawFrontFlaredCutOnSleeve(ByVal ShoulderPt As Point2d, ByVal FArmDepth As Point2d)

        dpP0.X = ShoulderPt.X - 8
        dpP0.Y = ShoulderPt.Y
        AddLineBP(ShoulderPt, dpP0)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        AddArcBP(dpP0, dpP1, FArmDepth)

    End Sub
    ''' <summary>
    ''' Mirror of the front version, running 8 units to the right of the shoulder.
    ''' </summary>
    Friend Sub DrawBackFlaredCutOnSleeve(ByVal ShoulderPt As Point2d, ByVal BArmDepth As Point2d)

        dpP0.X = ShoulderPt.X + 8
        dpP0.Y = ShoulderPt.Y
        AddLineBP(ShoulderPt, dpP0)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        AddArcBP(dpP0, dpP1, BArmDepth)

    End Sub

    ''' <summary>
    ''' For ChestCir above 30, the lower middle sits 0.25 right of the arm depth at the same height;
    ''' otherwise, 30 included, it sits 0.25 below ArmscyeTop. For example, arm depth (-10, 12) with
    ''' chest 34 gives (-9.75, 12).
    ''' </summary>
    Friend Sub GetFrontLowerArmholePoint(ByVal ArmscyeTop As Point2d, ByVal FArmDepth As Point2d, ByRef LArmMid As Point2d)


        If udtMeas.ChestCir > 30 Then
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If

    End Sub
    ''' <summary>
    ''' Mirror of the front rule, offsetting 0.25 left of the back arm depth when ChestCir is above
    ''' 30.
    ''' </summary>
    Friend Sub GetBackLowerArmholePoint(ByVal ArmscyeTop As Point2d, ByVal BArmDepth As Point2d, ByRef LArmMid As Point2d)


        If udtMeas.ChestCir > 30 Then
            LArmMid.X = BArmDepth.X - 0.25
            LArmMid.Y = BArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If

    End Sub

    ''' <summary>
    ''' Measures the front armhole without drawing and stores gdFShLth, gdFArmTop, gdFArmBot and
    ''' gdFArmLength. It must run before CalcBackArmhole and before any back type 5 draw, since both
    ''' read gdFShLth.
    ''' </summary>
    Friend Sub CalcFrontArmhole(ByVal FArmDepth As Point2d, ByRef ArmscyeTop As Point2d)

        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        ' With a positive ShoulderLength, the shoulder is raised 0.25 before Locate moves it by
        ' -ShoulderLength relative to the neck point. gdFShLth is then the resulting
        ' neck-to-shoulder distance.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ' The top sits midway between shoulder and arm depth, shifted by FChestLevel; shoulder Y
        ' 20, depth Y 12 and level 0.5 give 16.5. Its X works out to ShoulderPt.X + 0.375 -
        ' FChestWidth.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
        ' This lower middle is provisional; DrawFrontArmhole resets LArmMid for types 1, 2 and 4.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot

    End Sub

    ''' <summary>
    ''' Back counterpart of CalcFrontArmhole. Locate places the back shoulder at gdFShLth from the
    ''' back neck, so CalcFrontArmhole must have run first. The offsets mirror the front, using
    ''' BChestWidth and BChestLevel, and this call overwrites the module ShoulderPt, UarmMid and
    ''' LArmMid left by the front.
    ''' </summary>
    Friend Sub CalcBackArmhole(ByVal BArmDepth As Point2d, ByRef BArmscyeTop As Point2d)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        BArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        BArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        LArmMid.X = BArmscyeTop.X
        LArmMid.Y = BArmscyeTop.Y - 0.25
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, BArmscyeTop)
        gdBArmBot = LENGTHOFARC(BArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

    End Sub

End Module
