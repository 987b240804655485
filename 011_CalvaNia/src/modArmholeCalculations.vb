''' <summary>
''' Lays out the front and back armhole curves and measures them so that a sleeve can be sized to
''' match. The Calc and Get routines work out the shoulder, upper-mid, armscye-top and lower-mid
''' points from the shared measurement, setting and style records. The Draw routines pass those
''' points to AddArcBP and AddLineBP, and they store the measured lengths in shared globals such as
''' gdFArmTop, gdFArmBot and gdFArmLength. Each upper routine must run before its lower partner,
''' because the lower one adds its own length to the top length already stored. CalcFrontShoulderPt
''' must run before CalcBackShoulderPt, because the back reuses gdFShLth, and CalcArmhole later
''' reads both armhole lengths.
''' </summary>
Module modArmholeCalculations

    ''' <summary>
    ''' P0, P1 and P2 are scratch points shared by the cross-sleeve construction and the
    ''' sleeve-style marking arcs. A later routine overwrites whatever an earlier one left in them.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private LegLength As Double
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' CalcFrontArmhole has no parameters named NeckPt or ShoulderPt, so it fills these module
    ''' fields. In the other routines, parameters with the same names hide these fields.
    ''' </summary>
    Private NeckPt As Point2d
    Private BNeckPt As Point2d
    Private ShoulderPt As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderRight As Point2d
    Private ShoulderLeft As Point2d

    '----------------------------------------------------------------
    Friend Sub DrawFrontArmhole(NeckPt As Point2d, ShoulderPt As Point2d, dFChest As Double, dBustAdj As Double, ByRef FArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d, LArmMid As Point2d)
        'SET FRONT BODY ARMHOLE _ NOTE : IN CALIPER FRMMAIN.FRM
        Dim Test As Double = 0
        ' Test is computed here but nothing below reads it.
        Test = udtMeas.FWidth / 2 + gdDesignEase - 0.25 + udtSetting.FChestWidth
        Select Case udtStyle.ArmholeType
            Case 10 'CIRCLE
                ' Circle style: the mid control point sits 0.75 below the shoulder, and the lower
                ' point sits 1 unit beside the shoulder at the height of the arm depth. For
                ' example, with ShoulderPt (-7, 0) and FArmDepth.Y -8, this gives UarmMid (-7,
                ' -0.75) and LArmMid (-8, -8), or (-6, -8) when the front body is flipped.
                UarmMid.X = ShoulderPt.X
                UarmMid.Y = ShoulderPt.Y - 0.75
                LArmMid.X = ShoulderPt.X - 1
                LArmMid.Y = FArmDepth.Y
                If giFBodySide = 1 Then
                    LArmMid.X = ShoulderPt.X + 1
                    LArmMid.Y = FArmDepth.Y
                End If
                AddArcBP(ShoulderPt, UarmMid, LArmMid)
                AddLineBP(FArmDepth, LArmMid)
            Case 3, 11 'DROPPED - NECK 5, WELT 11
                'FRMMAIN.FRM LINE 1755
                ArmscyeTop.X = ShoulderPt.X + udtSetting.FChestWidth
                ArmscyeTop.Y = ShoulderPt.Y - 0.25
                AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
                gdFArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)
            Case 5
                ' Case 5 rebuilds the shoulder point at X = -dFChest, level with the neck, and
                ' redraws the shoulder line before adding a straight armhole line down to the arm
                ' depth.
                ShoulderPt.X = -dFChest
                ShoulderPt.Y = NeckPt.Y
                DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
                AddLineBP(ShoulderPt, FArmDepth)
            Case Else
                'SQANDCAM.BAS LINE 9779
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
        End Select
        ' Records the arm depth globally whatever branch was taken above, for use by later steps.
        gdpFArmDepth.X = FArmDepth.X
        gdpFArmDepth.Y = FArmDepth.Y
        'ADD ARMSCYE LAPP MARKINGS
        Select Case udtStyle.SleeveStyle
            Case 50, 51
                ' For sleeve styles 50 and 51, a marking curve runs from a point next to the
                ' shoulder, through a point 1 unit outward of the armscye top, down to that X at
                ' arm-depth level. Its length replaces gdFArmLength whatever branch ran above. The
                ' front end gets a rectangle mark, whereas the back gets a circle mark.
                Locate(ShoulderPt, NeckPt, 1, P0)
                P1.X = ArmscyeTop.X + 1
                P1.Y = ArmscyeTop.Y
                P2.X = P1.X
                P2.Y = FArmDepth.Y
                gdFArmLength = LENGTHOFARC(P0, P1, P2)
                DrawArcMarkings(P0, P1, P2)
                FilledRectangleMarking(P2)
        End Select
    End Sub
    '----------------------------------------------------------------
    Friend Sub DrawBackArmhole(BNeckPt As Point2d, ShoulderPt As Point2d, ByRef dBChest As Double, ByRef BArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, LArmMid As Point2d)
        'SET THE BACK BODY ARMHOLE _ NOTE : IN CALIPER FRMMAIN.FRM

        Select Case udtStyle.ArmholeType
            Case 10 'CIRCLE
                ' Mirrors the front circle case, with the lower point on the opposite side: +1
                ' normally and -1 when the back body is flipped.
                UarmMid.X = ShoulderPt.X
                UarmMid.Y = ShoulderPt.Y - 0.75
                LArmMid.X = ShoulderPt.X + 1
                LArmMid.Y = BArmDepth.Y
                If giBBodySide = 1 Then
                    Select Case udtStyle.ArmholeType
                        Case 10 'CIRCLE
                            LArmMid.X = ShoulderPt.X - 1
                            LArmMid.Y = BArmDepth.Y
                    End Select
                End If
                AddArcBP(ShoulderPt, UarmMid, LArmMid)
                AddLineBP(BArmDepth, LArmMid)
            Case 3, 11 'DROPPED - NECK 5, WELT 11
                ArmscyeTop.X = ShoulderPt.X + udtSetting.BChestWidth
                ArmscyeTop.Y = ShoulderPt.Y - 0.25
                AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)
                gdBArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)
            Case 5
                ' The back shoulder is placed gdFShLth to the right of the back neck point, so
                ' this case depends on the front shoulder length already being computed.
                ShoulderPt.X = BNeckPt.X + gdFShLth
                ShoulderPt.Y = BNeckPt.Y
                DrawBackShoulderLine(BNeckPt, ShoulderPt)
                AddLineBP(ShoulderPt, BArmDepth)
            Case Else
                ' ArmscyeTop is passed as the start of the lower back curve, so the back lower
                ' half begins where the upper half ends.
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        End Select
        ' The global back arm depth is updated only for the unflipped back body, so a flipped draw
        ' leaves the earlier value in place.
        If giBBodySide = 0 Then
            gdpBArmDepth.X = BArmDepth.X
            gdpBArmDepth.Y = BArmDepth.Y
        End If
        Select Case udtStyle.SleeveStyle
            Case 50, 51
                Locate(ShoulderPt, BNeckPt, 1, P0)
                ' Back counterpart of the front marking: the point is offset 1 unit in the
                ' opposite X direction, and the end carries a circle mark rather than a rectangle.
                P1.X = ArmscyeTop.X - 1
                P1.Y = ArmscyeTop.Y
                P2.X = P1.X
                P2.Y = BArmDepth.Y
                gdBArmLength = LENGTHOFARC(P0, P1, P2)
                DrawArcMarkings(P0, P1, P2)
                FilledCircleMarking(P2)
        End Select
    End Sub
    '----------------------------------------------------------------
    Friend Sub DrawLiningFrontArmhole(NeckPt As Point2d, ShoulderPt As Point2d, dFChest As Double, dDepth As Double, dBustAdj As Double, ByRef FArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d, LArmMid As Point2d)
        'SET FRONT BODY ARMHOLE _ NOTE : IN CALIPER FRMMAIN.FRM
        Select Case udtStyle.ArmholeType
            Case 2 'ROUND
                ' The bottom point is copied from the incoming top point before drawing, so the
                ' lower curve starts exactly where the upper curve ends.
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            Case Else
                ArmscyeBottom.X = ArmscyeTop.X
                ArmscyeBottom.Y = ArmscyeTop.Y
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
        End Select
    End Sub
    '----------------------------------------------------------------
    Friend Sub DrawUpperFrontArmhole(NeckPt As Point2d, ShoulderPt As Point2d, UarmMid As Point2d, ArmscyeTop As Point2d)
        ' Cross sleeve: P0 is found 3 units along the shoulder-to-neck direction and offset 0.5 by
        ' LinePt at -gdRAngle. Two curves then leave P0, one toward the shoulder and one toward
        ' the armscye top. Each mid point sits 0.25 from P0 and is nudged 0.05 in Y. Only the
        ' curve to the armscye top counts toward gdFArmTop.
        If udtStyle.SleeveStyle = 27 Then 'CROSS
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
            Exit Sub
        End If
        Select Case udtStyle.ArmholeType
            Case 0 'ROUND
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case 5
                Select Case udtStyle.FNeckline
                    ' Flat neckline draws a straight line to the shared armscye intersection
                    ' point. In this case-5 branch, gdFArmTop is not recomputed.
                    Case 22 'Flat
                        AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                    Case Else
                        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                End Select
            Case 3
                Select Case udtStyle.FNeckline
                    Case 22 'Flat
                        AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)
                    Case Else
                        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                End Select
            Case Else
                Select Case udtStyle.FNeckline
                    Case 22 'Flat
                        AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)
                    Case Else
                        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                End Select
        End Select
    End Sub
    '----------------------------------------------------------------
    Friend Sub DrawLowerFrontArmhole(ArmscyeBottom As Point2d, FArmDepth As Point2d, LArmMid As Point2d)
        ' Adds this bottom length to the gdFArmTop stored by the upper routine, so the total is
        ' correct only after the matching upper call has run.
        AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
        FilledRectangleMarking(ArmscyeBottom)
        gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot
    End Sub
    '----------------------------------------------------------------
    Friend Sub DrawUpperBackArmhole(ShoulderPt As Point2d, UarmMid As Point2d, ArmscyeTop As Point2d)
        ' Back neckline 16 is checked before the cross sleeve, so it takes precedence over the
        ' cross sleeve and draws only a straight line from the back armscye intersection.
        Select Case udtStyle.BNeckline
            Case 16
                AddLineBP(gdpBArmscyeInt, ArmscyeTop)
                gdBArmTop = LINELENGTH(gdpBArmscyeInt, ArmscyeTop)
                Exit Sub
        End Select
        If udtStyle.SleeveStyle = 27 Then 'CROSS
            Locate(ShoulderPt, gdpBNeckPt, -3, P0)
            Locate(P0, ShoulderPt, 0.5, P1)
            ' Uses +gdRAngle where the front uses -gdRAngle, so the offset goes to the other side
            ' for the back.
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
        Select Case udtStyle.ArmholeType
            Case 0 'ROUND
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case 5
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case 3
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case Else
                Select Case udtStyle.BDarts
                    Case 6 'DOESNT HAVE CURVE
                        ' BDarts 3 draws two straight pieces: shoulder to the right dart point,
                        ' and left dart point to the armscye top. The top length is the sum of
                        ' both pieces, so the span between the two dart points is not counted.
                        AddLineBP(ShoulderPt, ArmscyeTop)
                        gdBArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)
                    Case 3
                        AddLineBP(ShoulderPt, gdpRightBackDt)
                        AddLineBP(gdpLeftBackDt, ArmscyeTop)
                        LegLength = LINELENGTH(ShoulderPt, gdpRightBackDt)
                        gdBArmTop = LINELENGTH(gdpLeftBackDt, ArmscyeTop) + LegLength
                    Case Else
                        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                End Select
        End Select
    End Sub
    '----------------------------------------------------------------
    Friend Sub DrawLowerBackArmhole(ArmscyeTop As Point2d, BArmDepth As Point2d, LArmMid As Point2d)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        ' Back counterpart of the lower front routine; it uses a circle mark and sums into
        ' gdBArmLength.
        FilledCircleMarking(ArmscyeTop)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
    End Sub
    '----------------------------------------------------------------
    Friend Sub CalcArmhole(ByRef DropArmHole As Boolean)
        '****************************************************************************************
        ' This sub is used to create an arc that will provide sleeve bicep circumference
        ' if the armhole is dropped the end of the arc will be the top of the armhole

        Dim dStraightFrontArm As Double
        Dim dStraightBackArm As Double
        Dim dLengthOfFrontArc As Double
        Dim dLengthOfBackArc As Double
        Dim dLengthOfCirc As Double

        Dim dDropAmount As Double
        Dim dHeightOfCap As Double
        Dim dCapIncr As Double
        Dim dHemOrEase As Double
        Dim dTempFArmLength As Double
        Dim dTempBArmLength As Double

        Try
            Select Case udtStyle.ArmholeType
                Case 1 'Neck Style
                    ' Each armhole type sets a base cap factor and adds cap ease, plus 0.15 for
                    ' the neck-style types, to both armhole lengths before the cap is sized.
                    dTempFArmLength = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    dTempBArmLength = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dCapIncr = 0.7 - gdCapIncrement
                Case 2 'Tailored Style
                    dTempFArmLength = gdFArmLength + udtSetting.SleeveCapEase
                    dTempBArmLength = gdBArmLength + udtSetting.SleeveCapEase
                    dCapIncr = 0.5 - gdCapIncrement
                Case 3 'Welt Style
                    dTempFArmLength = gdFArmLength + udtSetting.SleeveCapEase
                    dTempBArmLength = gdBArmLength + udtSetting.SleeveCapEase
                    dCapIncr = 0.3 - gdCapIncrement
                Case 7 'neck saddle style
                    dTempFArmLength = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    dTempBArmLength = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dCapIncr = 0.7 - gdCapIncrement
                Case 8 'raglan neck saddle style
                    dTempFArmLength = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    dTempBArmLength = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dCapIncr = 0.85 - gdCapIncrement
                Case Else 'Neck Style
                    dTempFArmLength = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
                    dTempBArmLength = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
                    dCapIncr = 0.7 - gdCapIncrement
            End Select
            ' Lowers the factor again by gdCapIncrement. For example, type 2 with gdCapIncrement
            ' 0.02 gives 0.5 - 0.02 - 0.02 = 0.46.
            dCapIncr = dCapIncr - gdCapIncrement
            ' When the two lengths are exactly equal, the back length is used.
            If dTempBArmLength >= dTempFArmLength Then 'get the largest armlength
                ' The cap height uses the longer of the two adjusted lengths. For example, back
                ' 10.5, factor 0.5 and SleeveCapHeight 0 give 5.25.
                dHeightOfCap = dTempBArmLength * dCapIncr + udtSetting.SleeveCapHeight
            End If
            If dTempFArmLength > dTempBArmLength Then
                dHeightOfCap = dTempFArmLength * dCapIncr + udtSetting.SleeveCapHeight
            End If

            ' With back 10.5, front 9.5 and cap 5.25, the straight lengths are sqrt(82.69) ≈ 9.09
            ' and sqrt(62.69) ≈ 7.92, for a total of about 17.01. If the cap height exceeds a
            ' length, Math.Sqrt returns NaN, and every comparison below is then false, so
            ' DropArmHole ends False.
            dStraightBackArm = Math.Sqrt((dTempBArmLength ^ 2) - (dHeightOfCap ^ 2)) 'use pythagoras theorem formula to determine
            'the length of a straight line between the underarm seam
            'and the underarm seam plus the dHeightOfCap
            dStraightFrontArm = Math.Sqrt((dTempFArmLength ^ 2) - (dHeightOfCap ^ 2))
            dLengthOfCirc = dStraightBackArm + dStraightFrontArm 'is twice the radius of a circle
            'this will be tested to ensure it is larger than the bicep circ
            If dLengthOfCirc > udtSetting.SleeveHemCir Then
                ' The target is the hem circumference when the curve total exceeds it. Otherwise
                ' the target is 2 less than the total, which always keeps the difference positive.
                dHemOrEase = udtSetting.SleeveHemCir
            Else
                dHemOrEase = dLengthOfCirc - 2
            End If
            ' With total 17.01 and hem 12, the drop amount is 17.01 - 5.01/5 ≈ 16.01.
            dDropAmount = dLengthOfCirc - (dLengthOfCirc - dHemOrEase) / 5 'find 1/5 of the difference
            'between the dLengthOfCirc and dHemOrEase
            'and subtract it from the dLengthOfCirc
            gdCapIncrement = gdCapIncrement + 0.01
            'Checks whether the circumference of the bicep translates to a dropped arm hole
            If dDropAmount < udtMeas.Bicep + 0.75 Then
                ' For example, 16.01 against a bicep of 13 plus 0.75 gives False, so no dropped
                ' armhole.
                DropArmHole = True
            Else
                DropArmHole = False
            End If
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
        '*************************************************************************************
    End Sub

    '----------------------------------------------------------------
    Friend Sub GetFrontLowerArmholePoint(ArmscyeTop As Point2d, FArmDepth As Point2d, ByRef LArmMid As Point2d)
        'FRONT LOWER ARM MIDPOINT & COMPENSATE FOR TUMMY ADJ
        If udtSetting.TummyAdj > 0 Then
            ' With a tummy adjustment, an angle is derived from the armscye top and a point
            ' directly below it at -FinLength. The lower mid point is then placed through LinePt
            ' using that negated angle.
            dpP0.X = ArmscyeTop.X
            dpP0.Y = -udtSetting.FinLength
            gdTummyAdjAngle = INCHtoRAD(ArmscyeTop, dpP0, udtSetting.TummyAdj)
            LegLength = LINELENGTH(ArmscyeTop, FArmDepth)
            LinePt(ArmscyeTop, FArmDepth, LegLength, -gdTummyAdjAngle, FArmDepth)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            LinePt(ArmscyeTop, LArmMid, -0.25, -gdTummyAdjAngle, LArmMid)
        Else
            ' Chests over 45 put the lower point 0.25 inward of the arm depth, level with it. For
            ' example, FArmDepth.X -9 on the unflipped side gives -8.75. Smaller chests put it
            ' 0.25 below the armscye top.
            If udtMeas.ChestCir > 45 Then
                Select Case giFBodySide
                    Case 1
                        LArmMid.X = FArmDepth.X - 0.25
                    Case Else
                        LArmMid.X = FArmDepth.X + 0.25
                End Select
                LArmMid.Y = FArmDepth.Y
            Else
                LArmMid.X = ArmscyeTop.X
                LArmMid.Y = ArmscyeTop.Y - 0.25
            End If
        End If
    End Sub
    '******************************************************************************************
    Friend Sub GetBackLowerArmholePoint(ArmscyeTop As Point2d, BArmDepth As Point2d, ByRef LArmMid As Point2d)
        ' Mirrors the front rule with opposite signs. The Y value comes from gdpBArmDepth, which
        ' CalcBackArmhole sets just before calling this routine.
        If udtMeas.ChestCir > 45 Then
            Select Case giBBodySide
                Case 1
                    LArmMid.X = BArmDepth.X + 0.25
                Case Else
                    LArmMid.X = BArmDepth.X - 0.25
            End Select
            LArmMid.Y = gdpBArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If
    End Sub
    '*******************************************************************************************
    Friend Sub CalcFrontShoulderPt(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d)
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        ' When ShoulderLength is positive, the shoulder is raised 0.25 before being moved along
        ' the neck line by -ShoulderLength.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25 'keep the shoulder pt 0.25 displaced from the neckpt
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt) '- because wanted to make shoulder longer
        ' gdFShLth is read later by CalcBackShoulderPt and by case 5 of DrawBackArmhole, so this
        ' routine must run first.
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt) 'estimate of FshLth
        Select Case udtStyleText.UStyle
            Case "Jumper"
                ' Jumper styles move the shoulder point 1 unit further along the same line and
                ' recompute the length.
                Locate(ShoulderPt, NeckPt, 1, ShoulderPt)
                gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
        End Select
    End Sub
    '*******************************************************************************************
    Friend Sub CalcBackShoulderPt(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back shoulder is placed gdFShLth along the back neck-to-shoulder line, so the back
        ' and front shoulder lengths match.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
    End Sub
    '*******************************************************************************************
    '*******************************************************************************************
    Friend Sub CalcFrontArmhole(FArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef LArmMid As Point2d, ByRef ArmscyeBottom As Point2d)
        '**************************************************************************************
        ' used to draw the front armhole

        CalcFrontShoulderPt(NeckPt, ShoulderPt) 'get the neckpt and shoulder pt
        ' The armscye top sits halfway between the shoulder and the arm depth in Y, raised by
        ' FChestLevel. For example, ShoulderPt.Y 0 and FArmDepth.Y -8 give -4 + FChestLevel. In X
        ' it sits 0.375 right of the shoulder minus FChestWidth.
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
        ArmscyeBottom.X = ArmscyeTop.X
        ArmscyeBottom.Y = ArmscyeTop.Y
        GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)

        ' Only lengths are stored here; nothing is drawn. The total feeds CalcArmhole.
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot

    End Sub
    '******************************************************************************************
    Friend Sub CalcBackArmhole(ShoulderPt As Point2d, BArmDepth As Point2d, ByRef UArmMid As Point2d, ByRef BArmscyeTop As Point2d, ByRef LArmMid As Point2d, ByRef BArmscyeBottom As Point2d)

        ' Stored first, because GetBackLowerArmholePoint reads gdpBArmDepth.Y.
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        BArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        BArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        BArmscyeBottom.X = BArmscyeTop.X
        BArmscyeBottom.Y = BArmscyeTop.Y
        GetBackLowerArmholePoint(BArmscyeTop, BArmDepth, LArmMid)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, BArmscyeTop)
        gdBArmBot = LENGTHOFARC(BArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

    End Sub
    '********************************************************
    Friend Sub GetFrontArmholePoints(ShoulderPt As Point2d, FArmDepth As Point2d, ByRef ArmscyeTop As Point2d, ByRef UArmMid As Point2d, ByRef LArmMid As Point2d)
        'called DrawNewFSideSeam
        Dim ArmScyeIncr As Double = Math.Abs(ShoulderPt.X * 0.05)
        UArmMid.X = ShoulderPt.X + 0.125
        ArmscyeTop.X = UArmMid.X + ArmScyeIncr - udtSetting.FChestWidth
        Select Case giFBodySide
            Case 1 'The body has been flipped so reverse the points
                ' For a flipped front body, both X values are negated, for example -5.5 becomes
                ' 5.5.
                UArmMid.X = -UArmMid.X
                ArmscyeTop.X = -ArmscyeTop.X
        End Select
        UArmMid.Y = ShoulderPt.Y - 0.375
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
    End Sub
    '*************************************************************************
    Friend Sub GetBackArmholePoints(ShoulderPt As Point2d, BArmDepth As Point2d, ByRef ArmscyeTop As Point2d, ByRef UArmMid As Point2d, ByRef LArmMid As Point2d)
        '*************************************************************************
        Dim ArmScyeIncr As Double = Math.Abs(ShoulderPt.X * 0.05)
        UArmMid.X = ShoulderPt.X - 0.125
        ArmscyeTop.X = UArmMid.X - ArmScyeIncr + udtSetting.BChestWidth
        Select Case giBBodySide
            Case 1 'The body has been flipped so reverse the points
                ' For a flipped back body, X becomes -(2 × gdBodyWidth - |X|). For example,
                ' gdBodyWidth 10 and ArmscyeTop.X 7 give a remainder of 3 and a new X of -13.
                Dim dRightArmscyeTop As Double = gdBodyWidth - Math.Abs(ArmscyeTop.X)
                Dim dRightUarmMid As Double = gdBodyWidth - Math.Abs(UArmMid.X)
                UArmMid.X = -(gdBodyWidth + dRightUarmMid)
                ArmscyeTop.X = -(gdBodyWidth + dRightArmscyeTop)

        End Select
        ' The upper mid point is only 0.375 below the shoulder here, versus 0.75 in
        ' CalcBackArmhole, and the lower mid point sits 0.25 below the armscye top.
        UArmMid.Y = ShoulderPt.Y - 0.375
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
    End Sub
    '*************************************************************************
End Module
