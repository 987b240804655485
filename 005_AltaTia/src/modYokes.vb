' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modYokes

    Dim dpP0 As Point2d      'first point used for locations
    Dim dpP1 As Point2d      'second point used for locations
    Dim dpP2 As Point2d      'second point used for locations
    Dim LegLength As Double     'when the point is outside of all reach, or inside of the closest reach
    Dim P0 As Point2d, P1 As Point2d      'used to locate points for finding arc intersections
    Dim lReturnVal As Long
    Dim ArmscyeTop As Point2d   'used to store the location of the top of the armscye (done for every bodice)
    Dim UarmMid As Point2d      'used to store the location of the upper arm armsceye level on the body
    Dim FHip, BHip As Double    'used for front and back hip depths where they exist, if not then values will 0.0
    Dim YokePt As Point2d    'used for locating the pocket
    Dim YokeDepth As Double

    ''' <summary>
    ''' The pattern for the armscye yoke front
    ''' </summary>
    ''' <param name="ShoulderPt"></param>
    ''' <param name="ArmscyeTop"></param>
    ''' <param name="UarmMid"></param>
    ''' <param name="LArmMid"></param>
    ''' <param name="FArmDepth"></param>
    ''' <param name="BustAdj"></param>
    ''' <param name="YokeDepth"></param>
    ''' <remarks>Armscye yoke style pattern</remarks>
    Friend Sub ArmscyeYokeFront(ByVal ShoulderPt As Point2d, ByVal ArmscyeTop As Point2d, ByVal UarmMid As Point2d,
                                 ByVal LArmMid As Point2d, ByVal FArmDepth As Point2d, ByVal BustAdj As Double, ByVal YokeDepth As Double)
        'draw the trac of the yoke
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        DrawYokeFrontNeckline(YokeDepth)

        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

        'draw the yoke
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        'add the yoke line
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = 0.0
                dpP0.Y = YokeDepth
                dpP1.X = -0.25
                dpP1.Y = YokeDepth
                ' Front form of the style 2 curve, drawn from the armhole toward centre front with
                ' its middle point 0.25 from centre front.
                AddArcBP(ArmscyeTop, dpP1, dpP0)
            Case Else
                dpP0.X = 0.0
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)
        End Select

        dpP0.X = -4.0
        dpP0.Y = ArmscyeTop.Y + 2.0
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)

        If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)

        'set up the location of the next separate piece
        Select Case giGarmentType
            Case 5
                dpP0.X = 0.0
                dpP0.Y = 10.0
            Case Else
                dpP0.X = 0.0
                dpP0.Y = 5.0
        End Select

        SeparatePieces(131, dpP0)
    End Sub

    'write the pattern for the armscye yoke back
    Friend Sub ArmscyeYokeBack(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal UarmMid As Point2d,
                             ByVal ArmscyeTop As Point2d, ByVal BArmDepth As Point2d, ByVal YokeDepth As Double)
        GetHip(FHip, BHip)
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        'draw the armscye
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        'draw the line at the yoke depth
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepth
                AddArcBP(dpP0, dpP1, ArmscyeTop)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)
        End Select

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = ArmscyeTop.Y + 2.0
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0.0 Then AddSeams(132, colYBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case 5
                dpP0.Y = 10.0
            Case Else
                dpP0.Y = 5.0
        End Select

        'draw the yoke back on side
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' The pattern for the neckline yoke front
    ''' </summary>
    ''' <param name="ShoulderPt"></param>
    ''' <param name="ArmscyeTop"></param>
    ''' <param name="UarmMid"></param>
    ''' <param name="LArmMid"></param>
    ''' <param name="FArmDepth"></param>
    ''' <param name="BustAdj"></param>
    ''' <param name="YokeDepth"></param>
    ''' <remarks></remarks>
    Friend Sub NecklineYokeFront(ByVal ShoulderPt As Point2d, ByVal ArmscyeTop As Point2d, ByVal UarmMid As Point2d,
                                 ByVal LArmMid As Point2d, ByVal FArmDepth As Point2d, ByVal BustAdj As Double, ByVal YokeDepth As Double)
        'draw the trac of the yoke
        gActiveCAD.SetLayer(-1, 131)
        ' Front yoke pieces go on layer 131 and back pieces on 132. DrawText, AddSeams and
        ' SeparatePieces are given the same number, so these must match.
        gActiveCAD.SetColor(-1, colYFront)

        DrawYokeFrontNeckline(YokeDepth)
        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

        'draw the yoke
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' Only the upper armhole arc lies on this yoke, so gdFArmTop is recorded but no total
        ' armhole length is.
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        dpP0.X = 0.0
        dpP0.Y = YokeDepth
        AddLineBP(dpP0, ArmscyeTop)

        dpP0.X = -4.0
        dpP0.Y = YokeDepth
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)

        ' Seam allowances are added only for a positive SeamAll. They are added before
        ' SeparatePieces, so they are already on layer 131 when it acts on that layer.
        If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)

        'set up the location of the next separate piece
        dpP0.X = 0.0
        Select Case giGarmentType
            Case 5
                dpP0.Y = 10.0
            Case Else
                dpP0.Y = 5.0
        End Select

        SeparatePieces(131, dpP0)
    End Sub

    Friend Sub ShoulderYokeFront(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal ArmscyeTop As Point2d, ByVal UarmMid As Point2d,
                                 ByVal LArmMid As Point2d, ByVal FArmDepth As Point2d, ByVal BustAdj As Double, ByVal YokeDepth As Double)
        'draw the trac of the yoke
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        DrawYokeFrontNeckline(YokeDepth)

        DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

        'add the yoke line
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = 0.0
                dpP0.Y = YokeDepth
                dpP1.X = -0.25
                dpP1.Y = YokeDepth
                AddArcBP(ShoulderPt, dpP1, dpP0)
            Case Else
                dpP0.X = 0.0
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ShoulderPt)
        End Select

        dpP0.X = -4.0
        dpP0.Y = ShoulderPt.Y - 1.0
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)

        If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)

        'set up the location of the next separate piece
        Select Case giGarmentType
            Case 5
                dpP0.X = 0.0
                dpP0.Y = 10.0
            Case Else
                dpP0.X = 0.0
                ' The shoulder yoke front uses 4.0 here rather than 5.0.
                dpP0.Y = 4.0
        End Select

        SeparatePieces(131, dpP0)

    End Sub

    ''' <summary>
    ''' write the pattern for the neckline yoke back
    ''' </summary>
    ''' <param name="BNeckPt"></param>
    ''' <param name="ShoulderPt"></param>
    ''' <param name="UarmMid"></param>
    ''' <param name="ArmscyeTop"></param>
    ''' <param name="BArmDepth"></param>
    ''' <param name="YokeDepth"></param>
    ''' <remarks></remarks>
    Friend Sub NecklineYokeBack(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal UarmMid As Point2d,
                             ByVal ArmscyeTop As Point2d, ByVal BArmDepth As Point2d, ByVal YokeDepth As Double)
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        'draw the armscye
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        'draw the line at the yoke depth
        Select Case udtStyle.YokeStyle
            ' Style 2 curves the seam. The middle point of the arc sits 0.25 in from centre back
            ' at the same depth, so the seam leaves centre back nearly level before bending toward
            ' ArmscyeTop.
            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepth
                AddArcBP(dpP0, dpP1, ArmscyeTop)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)
        End Select

        ' The label sits 3 in from centre back; gdBodyWidth 9 puts it at X -6.
        dpP0.X = -(gdBodyWidth - 3.0)
        dpP0.Y = YokeDepth
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0.0 Then AddSeams(132, colYBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case 5
                dpP0.Y = 10.0
            Case Else
                dpP0.Y = 5.0
        End Select

        'draw the yoke back on side
        SeparatePieces(132, dpP0)

    End Sub

    Friend Sub TuxedoYokeFront(ByVal NeckPt As Point2d, ByVal MidShlth As Point2d, ByVal BustAdj As Double, ByVal YokeDepth As Double)
        'draw the trac of the yoke
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        DrawYokeFrontNeckline(YokeDepth)

        AddLineBP(NeckPt, MidShlth)

        'add the yoke line
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = MidShlth.X + 1.0
                dpP0.Y = YokeDepth
                dpP1.X = 0.0
                dpP1.Y = YokeDepth
                ' Example: MidShlth.X = -5 puts dpP0 at X -4, so LegLength is 4, the level run
                ' from dpP0 to centre front.
                LegLength = LINELENGTH(dpP0, dpP1)
                ' P0 is placed LegLength along from dpP0 toward MidShlth. The straight part stops
                ' there, and the arc from centre front to P0 replaces the corner at dpP0 that the
                ' default style draws.
                Locate(dpP0, MidShlth, LegLength, P0)
                AddLineBP(P0, MidShlth)
                dpP2.X = -0.25
                dpP2.Y = YokeDepth
                AddArcBP(dpP1, dpP2, P0)
            Case 3
                ' Style 3 is one straight line from centre front to MidShlth, with no corner.
                dpP0.X = 0.0
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, MidShlth)
            Case Else
                dpP0.X = MidShlth.X + 1.0
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, MidShlth)

                ' The default style turns a corner at dpP0, then runs level to centre front.
                dpP1.X = 0.0
                dpP1.Y = YokeDepth
                AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = -4.0
        dpP0.Y = MidShlth.Y - 1.0
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)

        If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)

        'set up the location of the next separate piece
        Select Case giGarmentType
            Case 5
                ' The tuxedo front also shifts 4.0 along X.
                dpP0.X = 4.0
                dpP0.Y = 10.0
            Case Else
                dpP0.X = 4.0
                dpP0.Y = 4.0
        End Select

        SeparatePieces(131, dpP0)

    End Sub

    'write the pattern for the shoulder yoke back
    Friend Sub ShoulderYokeBack(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal UarmMid As Point2d,
                             ByVal ArmscyeTop As Point2d, ByVal BArmDepth As Point2d, ByVal YokeDepth As Double)
        GetHip(FHip, BHip)
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        'draw the line at the yoke depth
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepth
                AddArcBP(dpP0, dpP1, ShoulderPt)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ShoulderPt)
        End Select

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = ShoulderPt.Y
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0.0 Then AddSeams(132, colYBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case 5
                dpP0.Y = 10.0
            Case Else
                dpP0.Y = 5.0
        End Select

        'draw the yoke back on side
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' The pattern for the chest yoke front
    ''' </summary>
    ''' <param name="ShoulderPt"></param>
    ''' <param name="YokeSsPt"></param>
    ''' <param name="ArmscyeTop"></param>
    ''' <param name="UarmMid"></param>
    ''' <param name="LArmMid"></param>
    ''' <param name="FArmDepth"></param>
    ''' <param name="BustAdj"></param>
    ''' <remarks></remarks>
    Friend Sub ChestYokeFront(ByVal ShoulderPt As Point2d, ByVal YokeSsPt As Point2d, ByVal ArmscyeTop As Point2d, ByVal UarmMid As Point2d,
                                 ByVal LArmMid As Point2d, ByVal FArmDepth As Point2d, ByVal BustAdj As Double)
        'draw the trac of the yoke
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Select Case udtStyle.YokeStyle
            Case 2, 3
                ' Styles 2 and 3 drop the centre front end FYokeDepth below YokeSsPt, so the seam
                ' slopes; YokeSsPt.Y 12 and FYokeDepth 1.5 give 10.5. Other styles stay level with
                ' YokeSsPt. This sets the module-level YokeDepth that the neckline uses.
                YokeDepth = YokeSsPt.Y - udtSetting.FYokeDepth
            Case Else
                YokeDepth = YokeSsPt.Y
        End Select

        DrawYokeFrontNeckline(YokeDepth)

        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

        'draw the yoke
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' LArmMid is passed ByVal, so overwriting it does not reach the caller. The middle point
        ' sits 0.25 straight below ArmscyeTop.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        ' Whole front armhole on this yoke: upper arc plus lower arc down to FArmDepth.
        gdFArmLength = gdFArmTop + gdFArmBot
        ' Marks the join of the two arcs. The back marks the same point with a circle instead of a
        ' rectangle.
        FilledRectangleMarking(ArmscyeTop)

        Select Case udtStyle.YokeStyle
            Case 3
                dpP0.X = 0.0
                dpP0.Y = YokeSsPt.Y - udtSetting.FYokeDepth
                AddLineBP(dpP0, YokeSsPt)
            Case 2
                dpP0.X = 0.0
                dpP0.Y = YokeSsPt.Y - udtSetting.FYokeDepth
                dpP1.X = -0.25
                dpP1.Y = YokeSsPt.Y - udtSetting.FYokeDepth
                AddArcBP(YokeSsPt, dpP1, dpP0)
            Case Else
                dpP0.X = 0.0
                dpP0.Y = YokeSsPt.Y
                AddLineBP(dpP0, YokeSsPt)
        End Select
        ' Side seam from armhole depth up to the yoke side point.
        AddLineBP(FArmDepth, YokeSsPt)

        dpP0.X = -4.0
        dpP0.Y = ArmscyeTop.Y
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)

        If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)

        'set up the location of the next separate piece
        Select Case giGarmentType
            Case 5
                dpP0.X = 0.0
                dpP0.Y = 10.0
            Case Else
                dpP0.X = 0.0
                dpP0.Y = 5.0
        End Select

        SeparatePieces(131, dpP0)
    End Sub

    'write the pattern for the chest yoke back
    Friend Sub ChestYokeBack(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal YokeSsPt As Point2d, ByVal UarmMid As Point2d,
                             ByVal ArmscyeTop As Point2d, ByVal BArmDepth As Point2d)
        Select Case udtStyle.YokeStyle
            Case 2, 3
                ' Same rule as the front, using BYokeDepth.
                YokeDepth = YokeSsPt.Y - udtSetting.BYokeDepth
            Case Else
                YokeDepth = YokeSsPt.Y
        End Select

        GetHip(FHip, BHip)
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        'draw the armscye
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)

        AddLineBP(BArmDepth, YokeSsPt)
        'draw the line at the yoke depth
        Select Case udtStyle.YokeStyle
            Case 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeSsPt.Y - udtSetting.BYokeDepth
                AddLineBP(dpP0, YokeSsPt)
            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeSsPt.Y - udtSetting.BYokeDepth
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeSsPt.Y - udtSetting.BYokeDepth
                AddArcBP(dpP0, dpP1, YokeSsPt)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeSsPt.Y
                AddLineBP(dpP0, YokeSsPt)
        End Select

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = YokeSsPt.Y + 2.0
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0.0 Then AddSeams(132, colYBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        Select Case giGarmentType
            Case 5
                dpP0.Y = 10.0
            Case Else
                dpP0.Y = 5.0
        End Select

        'draw the yoke back on side
        SeparatePieces(132, dpP0)

    End Sub

End Module
