' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDrawShoulderlines

    Private dpP0, dpP1, P0, P1, P2, P3 As Point2d
    Private LegLength As Double

    ''' <summary>
    ''' Draws the back shoulder seam. Both points are ByRef and may come back changed: zero
    ''' coordinates are filled, most dart cases reset the shoulder to gdFShLth, and the tab back
    ''' rotates both. BDarts values other than 0–4, 6, 7 and 9 draw nothing.
    ''' </summary>
    Friend Sub DrawBackShoulderLine(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d)
        Dim ShoulderAngle As Double
        If udtStyle.ShoulderPlacket = True Then
            ' The same ShoulderPt is passed for both leg ends, and the placket routine takes
            ' NeckPt and the legs ByVal. Only ShoulderPt can come back changed.
            DrawBackShoulderLinePlacket(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
            Exit Sub
        End If
        ' A coordinate of exactly 0 counts as unset and is taken from gdpBNeckPt or gdpBShldPt.
        ' Each axis is filled on its own, so a real point with X = 0 still has its X replaced.
        If NeckPt.X = 0 Then NeckPt.X = gdpBNeckPt.X
        If NeckPt.Y = 0 Then NeckPt.Y = gdpBNeckPt.Y
        If ShoulderPt.X = 0 Then ShoulderPt.X = gdpBShldPt.X
        If ShoulderPt.Y = 0 Then ShoulderPt.Y = gdpBShldPt.Y
        ' Cleared before drawing so the flag ends True only for jackets that got ease marks here.
        gbShoulderEase = False
        Select Case udtStyle.BNeckline
            ' I-shaped and oval back necks draw no shoulder line here.
            Case brIShaped, brOvalNeck
            Case brRoundNeck
                AddLineBP(ShoulderPt, NeckPt)
            Case brTabBack
                ' The tab back ignores the passed points and starts from the global back neck and
                ' shoulder points.
                NeckPt.X = gdpBNeckPt.X
                NeckPt.Y = gdpBNeckPt.Y
                ShoulderPt.X = gdpBShldPt.X
                ShoulderPt.Y = gdpBShldPt.Y

                ' dpP0–dpP1 is a vertical reference at x = -gdBodyWidth, from y = Cb/2 down to 0.
                ' Both points are moved by half the angle CalcAngle gives for that line and
                ' NeckPt, each keeping its LegLength distance from gdpBSideWaist.
                dpP0.X = -gdBodyWidth
                dpP0.Y = udtMeas.Cb / 2
                dpP1.X = -gdBodyWidth
                dpP1.Y = 0
                ShoulderAngle = CalcAngle(dpP0, dpP1, NeckPt)
                ShoulderAngle = ShoulderAngle / 2
                LegLength = LINELENGTH(gdpBSideWaist, NeckPt)
                LinePt(gdpBSideWaist, NeckPt, LegLength, ShoulderAngle, NeckPt)
                LegLength = LINELENGTH(gdpBSideWaist, ShoulderPt)
                LinePt(gdpBSideWaist, ShoulderPt, LegLength, ShoulderAngle, ShoulderPt)

                ' This is the same pleat fold as the front pleated neckline: thirds, 1.5 drops and
                ' doubled distances. NeckPt ends 3 lower.
                LegLength = LINELENGTH(NeckPt, ShoulderPt)
                Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                AddLineBP(ShoulderPt, P0)
                RectangleMarking(P0)
                P1.X = P0.X
                P1.Y = P0.Y + 1.5
                P2.Y = P2.Y + 1.5
                RectangleMarking(P1)
                LegLength = LINELENGTH(P1, P2)
                Locate(P2, P1, LegLength * 2, P1)
                AddLineBP(P1, P2)
                CircleMarking(P2)
                P3.X = P2.X
                P3.Y = P2.Y + 1.5
                NeckPt.Y = NeckPt.Y + 3
                CircleMarking(P3)
                LegLength = LINELENGTH(P3, NeckPt)
                Locate(NeckPt, P3, LegLength * 2, P3)
                AddLineBP(P3, NeckPt)
                AddLineBP(P1, P0)
                AddLineBP(P2, P3)
            Case Else
                ' Most cases reset the back shoulder to gdFShLth, the front length set by the
                ' front shoulder routines, so the front has to be drawn first. If gdFShLth was
                ' left from another piece, the back shoulder gets that length.
                Select Case udtStyle.BDarts
                    Case 0
                        Select Case giGarmentType
                            Case GarmentCategory.DressesDesigns
                                Select Case udtStyleText.UStyle
                                    Case "Pinafore Vest"
                                        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
                                        AddLineBP(NeckPt, ShoulderPt)
                                    Case Else
                                        ' Dresses other than the pinafore vest take the direction
                                        ' from the global back neck and shoulder points, but the
                                        ' line is still drawn from the passed NeckPt.
                                        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
                                        AddLineBP(NeckPt, ShoulderPt)
                                End Select
                            Case Else
                                Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
                                If giGarmentType = GarmentCategory.Jacket Then
                                    Select Case udtStyleText.UStyle
                                        Case "Classic", "Box", "Peplum", "Blazer"
                                            ' The -0.5 moves ShoulderPt along the seam away from
                                            ' NeckPt, opposite to the +0.5 ease offsets. It comes
                                            ' after the gdFShLth reset, so the extra is added to
                                            ' the matched length and not undone by it.
                                            Locate(ShoulderPt, NeckPt, -0.5, ShoulderPt)
                                    End Select
                                End If
                                AddLineBP(NeckPt, ShoulderPt)
                        End Select
                        ' VB's And binds tighter than Or, so this reads (FDartShape = 2 And FDarts
                        ' = 4) Or jacket. Every jacket gets the ease marks and sets
                        ' gbShoulderEase, whatever its dart settings. The same grouping holds in
                        ' each BDarts case below.
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, NeckPt, 0.5, P0)
                            Locate(NeckPt, ShoulderPt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                    Case 6
                        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
                        If giGarmentType = GarmentCategory.Jacket Then
                            Select Case udtStyleText.UStyle
                                Case "Classic", "Box", "Peplum", "Blazer"
                                    Locate(ShoulderPt, NeckPt, -0.5, ShoulderPt)
                            End Select
                        End If
                        ' Drawn from gdpBNeckPt, not NeckPt, while the ease marks below measure
                        ' from NeckPt.
                        AddLineBP(gdpBNeckPt, ShoulderPt)
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, NeckPt, 0.5, P0)
                            Locate(NeckPt, ShoulderPt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                    Case 7
                        ' With a shoulder-length setting the shoulder point drops 0.25 before the
                        ' length reset, which changes the slope of the seam.
                        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = ShoulderPt.Y + 0.25
                        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
                        If giGarmentType = GarmentCategory.Jacket Then
                            Select Case udtStyleText.UStyle
                                Case "Classic", "Box", "Peplum", "Blazer"
                                    Locate(ShoulderPt, NeckPt, -0.5, ShoulderPt)
                            End Select
                        End If
                        AddLineBP(NeckPt, ShoulderPt)
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, NeckPt, 0.5, P0)
                            Locate(NeckPt, ShoulderPt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                    Case 1
                        Dim NewPt, pt1 As New Point2d
                        'calc darts
                        CalcBackShoulderDarts()
                        If gbBackShoulderDart = False Or udtStyle.FNeckline = 4 Or udtStyle.FNeckline = 15 Then
                            AddLineBP(NeckPt, ShoulderPt)
                        Else
                            If udtStyle.BDartShape = 1 Then
                                TrueBackShoulderDart()
                                ' Curved dart: each leg's control point is 0.25 off the leg's
                                ' midpoint, on a line at gdRAngle to the leg. The sign is opposite
                                ' for the two legs, so they bow to opposite sides.
                                LocateMid(gdpBShoulderDtPt, gdpRightBackDt, NewPt)
                                LegLength = LINELENGTH(gdpBShoulderDtPt, NewPt)
                                LinePt(NewPt, gdpBShoulderDtPt, LegLength, gdRAngle, pt1)
                                Locate(NewPt, pt1, 0.25, pt1)
                                DrawCurvedUpperDartLeg(gdpBShoulderDtPt, pt1, gdpRightBackDt)
                                LocateMid(gdpBShoulderDtPt, gdpLeftBackDt, NewPt)
                                LegLength = LINELENGTH(gdpBShoulderDtPt, NewPt)
                                LinePt(NewPt, gdpBShoulderDtPt, LegLength, -gdRAngle, pt1)
                                Locate(NewPt, pt1, 0.25, pt1)
                                DrawCurvedUpperDartLeg(gdpBShoulderDtPt, pt1, gdpLeftBackDt)
                            ElseIf udtStyle.BDartShape = 2 Then
                                AddLineBP(gdpLeftBackDt, gdpRightBackDt)
                            ElseIf udtStyle.BDartShape = 0 Then
                                TrueBackShoulderDart()
                                DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
                                DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)
                            End If
                            AddLineBP(NeckPt, gdpLeftBackDt)
                            AddLineBP(ShoulderPt, gdpRightBackDt)
                        End If
                        ' Here the ease marks are measured from each end toward the dart points,
                        ' not along a full neck-to-shoulder line.
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, gdpRightBackDt, 0.5, P0)
                            Locate(NeckPt, gdpLeftBackDt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                    Case 2
                        ' Cases 2 and 4 keep the passed shoulder length, with no reset to
                        ' gdFShLth.
                        If giGarmentType = GarmentCategory.Jacket Then
                            Select Case udtStyleText.UStyle
                                Case "Classic", "Box", "Peplum", "Blazer"
                                    Locate(ShoulderPt, NeckPt, -0.5, ShoulderPt)
                            End Select
                        End If
                        AddLineBP(NeckPt, ShoulderPt)
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, NeckPt, 0.5, P0)
                            Locate(NeckPt, ShoulderPt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                    Case 3
                        ' Armscye darts: the seam runs from gdpBNeckPt, ignoring the passed
                        ' NeckPt. The legs are drawn before TrueBackShoulderDart, the reverse of
                        ' case 1.
                        CalcBackArmscyeDarts()
                        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
                        AddLineBP(gdpBNeckPt, ShoulderPt)
                        DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
                        DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)
                        TrueBackShoulderDart()
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, gdpBNeckPt, 0.5, P0)
                            Locate(gdpBNeckPt, ShoulderPt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                    Case 9
                        CalcBackArmscyeDarts()
                        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
                        If giGarmentType = GarmentCategory.Jacket Then
                            Select Case udtStyleText.UStyle
                                Case "Classic", "Box", "Peplum", "Blazer"
                                    ' The extension is measured away from the passed NeckPt,
                                    ' although the line is drawn from gdpBNeckPt.
                                    Locate(ShoulderPt, NeckPt, -0.5, ShoulderPt)
                            End Select
                        End If
                        AddLineBP(gdpBNeckPt, ShoulderPt)
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, gdpBNeckPt, 0.5, P0)
                            Locate(gdpBNeckPt, ShoulderPt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                    Case 4
                        If giGarmentType = GarmentCategory.Jacket Then
                            Select Case udtStyleText.UStyle
                                Case "Classic", "Box", "Peplum", "Blazer"
                                    Locate(ShoulderPt, NeckPt, -0.5, ShoulderPt)
                            End Select
                        End If
                        AddLineBP(NeckPt, ShoulderPt)
                        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = GarmentCategory.Jacket Then
                            Locate(ShoulderPt, NeckPt, 0.5, P0)
                            Locate(NeckPt, ShoulderPt, 0.5, P1)
                            FilledEaseCircleMarking(P0)
                            FilledEaseCircleMarking(P1)
                            If giGarmentType = GarmentCategory.Jacket Then gbShoulderEase = True
                        End If
                End Select
        End Select
        ' The final ShoulderPt, after any length reset or jacket extension, becomes the shared
        ' back shoulder point. The next call fills zero coordinates from it.
        gdpBShldPt.X = ShoulderPt.X
        gdpBShldPt.Y = ShoulderPt.Y
    End Sub

    ''' <summary>
    ''' Draws the front shoulder seam for the current style and sets gdFShLth, which the back
    ''' shoulder routines then match. NeckPt is ByRef: the closed-neck and pleated left body move it
    ''' and the pleat fold lowers it, so the caller sees the moved point. FNeckline 22 or 23, and
    ''' the right body of closed-neck and pleated necklines, leave gdFShLth unchanged.
    ''' </summary>
    Friend Sub DrawFrontShoulderLine(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef ShoulderRight As Point2d, ByRef ShoulderLeft As Point2d)
        Dim dpMid As New Point2d
        ' With a shoulder placket the placket routine draws the line and sets gdFShLth itself, and
        ' none of the neckline or dart cases below run.
        If udtStyle.ShoulderPlacket = True Then
            DrawFrontShoulderLinePlacket(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Exit Sub
        End If
        Select Case udtStyle.BNeckline
            Case brRoundNeck
                AddLineBP(ShoulderPt, NeckPt)
                gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Case Else
                Select Case udtStyle.FNeckline
                    Case 22, 23
                    Case nrClosedFrontNeck
                        Select Case giFBodySide
                            Case GarmentBodies.LeftBody
                                ' For the left body the draped neck point is placed half of
                                ' udtMeas.ShLth from ShoulderPt and copied into NeckPt. The global
                                ' gdpDrapedFNeckPt keeps the moved value.
                                Locate(ShoulderPt, gdpDrapedFNeckPt, udtMeas.ShLth / 2, gdpDrapedFNeckPt)
                                NeckPt.X = gdpDrapedFNeckPt.X
                                NeckPt.Y = gdpDrapedFNeckPt.Y
                                AddLineBP(NeckPt, ShoulderPt)
                                gdFShLth = LINELENGTH(gdpDrapedFNeckPt, ShoulderPt)
                            Case GarmentBodies.RightBody
                                AddLineBP(NeckPt, ShoulderPt)
                        End Select
                    Case nrFPleatsFoldUpNeck
                        Select Case giFBodySide
                            Case GarmentBodies.LeftBody
                                Locate(ShoulderPt, gdpDrapedFNeckPt, udtMeas.ShLth / 2, gdpDrapedFNeckPt)
                                NeckPt.X = gdpDrapedFNeckPt.X
                                NeckPt.Y = gdpDrapedFNeckPt.Y
                                ' Pleat fold: P0 and P2 sit one third of the line in from the
                                ' shoulder and neck ends. A 6-unit line puts P0 2 from ShoulderPt
                                ' and P2 2 from NeckPt. P1, P2 and P3 are then set 1.5 lower and
                                ' the neck end 3 lower, and P1 and P3 are pushed to twice their
                                ' distance from P2 and NeckPt.
                                LegLength = LINELENGTH(NeckPt, ShoulderPt)
                                Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                                Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                                AddLineBP(ShoulderPt, P0)
                                RectangleMarking(P0)
                                P1.X = P0.X
                                P1.Y = P0.Y + 1.5
                                P2.Y = P2.Y + 1.5
                                RectangleMarking(P1)
                                LegLength = LINELENGTH(P1, P2)
                                Locate(P2, P1, LegLength * 2, P1)
                                AddLineBP(P1, P2)
                                CircleMarking(P2)
                                P3.X = P2.X
                                P3.Y = P2.Y + 1.5
                                ' NeckPt is ByRef, so this 3-unit drop reaches the caller.
                                NeckPt.Y = NeckPt.Y + 3
                                CircleMarking(P3)
                                LegLength = LINELENGTH(P3, NeckPt)
                                Locate(NeckPt, P3, LegLength * 2, P3)
                                AddLineBP(P3, NeckPt)
                                AddLineBP(P1, P0)
                                AddLineBP(P2, P3)
                                gdFShLth = LINELENGTH(gdpDrapedFNeckPt, ShoulderPt)
                                ' gsPieceName is set just before DrawTextToAngle, which is given
                                ' only a position and an angle. The label goes 0.5 right of P0.
                                dpP0.X = P0.X + 0.5
                                dpP0.Y = P0.Y
                                gsPieceName = "Pleats Fold Up"
                                DrawTextToAngle(dpP0, 0)
                            ' The right body draws the same fold from the given NeckPt without
                            ' moving it to the draped point, and leaves gdFShLth as it was.
                            Case GarmentBodies.RightBody
                                LegLength = LINELENGTH(NeckPt, ShoulderPt)
                                Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                                Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                                AddLineBP(ShoulderPt, P0)
                                RectangleMarking(P0)
                                P1.X = P0.X
                                P1.Y = P0.Y + 1.5
                                P2.Y = P2.Y + 1.5
                                RectangleMarking(P1)
                                LegLength = LINELENGTH(P1, P2)
                                Locate(P2, P1, LegLength * 2, P1)
                                AddLineBP(P1, P2)
                                CircleMarking(P2)
                                P3.X = P2.X
                                P3.Y = P2.Y + 1.5
                                NeckPt.Y = NeckPt.Y + 3
                                CircleMarking(P3)
                                LegLength = LINELENGTH(P3, NeckPt)
                                Locate(NeckPt, P3, LegLength * 2, P3)
                                AddLineBP(P3, NeckPt)
                                AddLineBP(P1, P0)
                                AddLineBP(P2, P3)
                        End Select
                    ' Neckline 8 starts the seam at the draped neck point, not at NeckPt.
                    Case 8
                        AddLineBP(gdpDrapedFNeckPt, ShoulderPt)
                        gdFShLth = LINELENGTH(gdpDrapedFNeckPt, ShoulderPt)
                    Case Else
                        Select Case udtStyle.FDarts
                            ' Dart 4 splits the shoulder into NeckPt–ShoulderRight and
                            ' ShoulderLeft–ShoulderPt. gdFShLth is the sum of the two legs, so the
                            ' dart opening is excluded. This sum is also taken in the curved-shape
                            ' branch.
                            Case 4
                                If udtStyle.FDartShape = 2 Then
                                    ' Curved shape: the arc passes through the midpoint raised
                                    ' 0.5, and the ease marks sit 0.5 along the arc from each end.
                                    LocateMid(NeckPt, ShoulderPt, dpMid)
                                    dpMid.Y = dpMid.Y + 0.5
                                    AddArcBP(ShoulderPt, dpMid, NeckPt)
                                    LocatePtArc(ShoulderPt, dpMid, NeckPt, 0.5, P0)
                                    LocatePtArc(NeckPt, dpMid, ShoulderPt, 0.5, P1)
                                    FilledEaseCircleMarking(P0)
                                    FilledEaseCircleMarking(P1)
                                Else
                                    AddLineBP(NeckPt, ShoulderRight)
                                    AddLineBP(ShoulderLeft, ShoulderPt)
                                    ' Ease marks appear only when the back has a shape-2 single
                                    ' dart, each 0.5 in from its end of the seam.
                                    If udtStyle.BDartShape = 2 And udtStyle.BDarts = 1 Then
                                        Locate(ShoulderPt, ShoulderLeft, 0.5, P0)
                                        Locate(NeckPt, ShoulderRight, 0.5, P1)
                                        FilledEaseCircleMarking(P0)
                                        FilledEaseCircleMarking(P1)
                                    End If
                                End If
                                gdFShLth = LINELENGTH(NeckPt, ShoulderRight) + LINELENGTH(ShoulderLeft, ShoulderPt)
                            Case Else
                                AddLineBP(NeckPt, ShoulderPt)
                                gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
                                If udtStyle.BDartShape = 2 And udtStyle.BDarts = 1 Then
                                    Locate(ShoulderPt, NeckPt, 0.5, P0)
                                    Locate(NeckPt, ShoulderPt, 0.5, P1)
                                    FilledEaseCircleMarking(P0)
                                    FilledEaseCircleMarking(P1)
                                End If
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Back placket width is ButtonWidth plus 0.25, so ButtonWidth 0.5 gives 0.75. NeckPt and the
    ''' leg ends are ByVal, so their zero-fill stays local. ShoulderPt is ByRef and returns the
    ''' length-matched point. gdFShLth itself is rounded to three decimals in place.
    ''' </summary>
    Friend Sub DrawBackShoulderLinePlacket(ByVal NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByVal ShoulderRight As Point2d, ByVal ShoulderLeft As Point2d)
        Dim PlacketFlag As Boolean = True
        Dim shwidth As Double = udtSetting.ButtonWidth + 0.25
        If NeckPt.X = 0 Then NeckPt.X = gdpBNeckPt.X
        If NeckPt.Y = 0 Then NeckPt.Y = gdpBNeckPt.Y
        If ShoulderPt.X = 0 Then ShoulderPt.X = gdpBShldPt.X
        If ShoulderPt.Y = 0 Then ShoulderPt.Y = gdpBShldPt.Y
        gdFShLth = Math.Round(gdFShLth, 3)

        ' The back is matched to the front length when a shoulder-length setting is active or a
        ' non-dolman placket is on.
        If udtSetting.ShoulderLength <> 0 Or (udtStyle.ShoulderPlacket = True And udtStyleText.UStyle <> "Dolman") Then
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        End If
        ' The back shoulder princess (option 1) is split only for the dolman princess back, whose
        ' routine hands in the two legs; every other back passes its shoulder point for both.
        Select Case True
            Case udtStyle.BDarts = DRT_SHOULDER And udtStyleText.UStyle = "Dolman"
                ' LegLength is the sum of the two back legs, rounded to a whole number.
                ' Each leg gets one ease mark when the front has the curved dart 4 or this sum
                ' exceeds gdFShLth.
                LegLength = Math.Round(LINELENGTH(NeckPt, ShoulderLeft) + LINELENGTH(ShoulderRight, ShoulderPt))
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
                Select Case udtStyle.ShoulderPlacket
                    Case PlacketFlag
                        'draw placket
                        DrawMarkings(NeckPt, ShoulderLeft)
                        Locate(NeckPt, ShoulderLeft, shwidth, P0)
                        Locate(ShoulderLeft, NeckPt, shwidth, P1)
                        ' The back placket turn uses fixed signs, with no switch on giFBodySide.
                        LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                        LinePt(ShoulderLeft, P1, shwidth, -gdRAngle, P1)
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        AddLineBP(ShoulderLeft, P1)
                    Case Else
                        AddLineBP(NeckPt, ShoulderLeft)
                End Select
                If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or LegLength > gdFShLth Then
                    Locate(NeckPt, ShoulderLeft, 0.5, P1)
                    FilledEaseCircleMarking(P1)
                End If
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
                Select Case udtStyle.ShoulderPlacket
                    Case PlacketFlag
                        'draw placket
                        DrawMarkings(ShoulderPt, ShoulderRight)
                        Locate(ShoulderPt, ShoulderRight, shwidth, P0)
                        Locate(ShoulderRight, ShoulderPt, shwidth, P1)
                        LinePt(ShoulderPt, P0, shwidth, -gdRAngle, P0)
                        LinePt(ShoulderRight, P1, shwidth, gdRAngle, P1)
                        AddLineBP(P0, P1)
                        AddLineBP(ShoulderPt, P0)
                        AddLineBP(ShoulderRight, P1)
                    Case Else
                        AddLineBP(ShoulderPt, ShoulderRight)
                End Select
                If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or LegLength > gdFShLth Then
                    Locate(ShoulderPt, ShoulderRight, 0.5, P0)
                    FilledEaseCircleMarking(P0)
                End If
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
            Case Else
                Select Case udtStyle.ShoulderPlacket
                    Case PlacketFlag
                        'draw placket
                        DrawMarkings(NeckPt, ShoulderPt)
                        Locate(NeckPt, ShoulderPt, shwidth, P0)
                        Locate(ShoulderPt, NeckPt, shwidth, P1)

                        LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                        LinePt(ShoulderPt, P1, shwidth, -gdRAngle, P1)
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        If udtStyleText.UStyle = "Dolman" Then
                            'back dolman shoulder seam is drawn in draw back princess shoulder
                            DrawMarkings(ShoulderPt, P1)
                        Else
                            AddLineBP(ShoulderPt, P1)
                        End If
                    Case Else
                        AddLineBP(NeckPt, ShoulderPt)
                End Select
                LegLength = Math.Round(LINELENGTH(NeckPt, ShoulderPt), 3)
                If udtStyleText.UStyle <> "Dolman" Then
                    If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or LegLength > gdFShLth Then
                        Locate(ShoulderPt, NeckPt, 0.5, P0)
                        Locate(NeckPt, ShoulderPt, 0.5, P1)
                        FilledEaseCircleMarking(P0)
                        FilledEaseCircleMarking(P1)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Front shoulder with an optional button placket, ease marks and gdFShLth. The front placket
    ''' width is twice ButtonWidth plus 0.375, so ButtonWidth 0.5 gives 1.375.
    ''' </summary>
    Friend Sub DrawFrontShoulderLinePlacket(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef ShoulderRight As Point2d, ByRef ShoulderLeft As Point2d)
        ' This local dpP0 hides the module field, so the curved dart here leaves the shared dpP0
        ' unchanged.
        Dim dpP0 As New Point2d
        Dim PlacketFlag As Boolean = True
        Dim shwidth As Double = udtSetting.ButtonWidth * 2 + 0.375

        ' LegLength is the back shoulder length to three decimals. Ease marks are added only when
        ' it exceeds the front length, no shoulder-length setting is active, and BDarts is not 5.
        LegLength = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        LegLength = Math.Round(LegLength, 3)

        ' The front shoulder princess (option 1) is split only for the dolman princess front, whose
        ' routine hands in the two legs; every other front passes its shoulder point for both.
        Select Case True
            Case udtStyle.FDarts = DRT_SHOULDER And udtStyleText.UStyle = "Dolman"
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                ' PlacketFlag is True, so Case PlacketFlag means the placket is on.
                Select Case udtStyle.ShoulderPlacket
                    Case PlacketFlag
                        'draw placket
                        DrawMarkings(NeckPt, ShoulderRight)
                        Locate(NeckPt, ShoulderRight, shwidth, P0)
                        Locate(ShoulderRight, NeckPt, shwidth, P1)

                        ' Each end is pulled shwidth inward and then turned by gdRAngle off the
                        ' seam. The sign is reversed for the right body.
                        Select Case giFBodySide
                            Case GarmentBodies.RightBody
                                LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                                LinePt(ShoulderRight, P1, shwidth, -gdRAngle, P1)
                            Case Else
                                LinePt(NeckPt, P0, shwidth, -gdRAngle, P0)
                                LinePt(ShoulderRight, P1, shwidth, gdRAngle, P1)
                        End Select
                        'shoulder line
                        LocateMid(NeckPt, P0, P2)
                        LocateMid(ShoulderRight, P1, P3)
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        AddLineBP(ShoulderRight, P1)
                        DrawMarkings(P2, P3)
                    Case Else 'no placket
                        AddLineBP(NeckPt, ShoulderRight)
                End Select
                ' Rounded to three decimals, like LegLength, and the ease test below compares the
                ' two.
                gdFShLth = Math.Round(LINELENGTH(NeckPt, ShoulderRight) + LINELENGTH(ShoulderLeft, ShoulderPt), 3)
                If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.BDarts <> 5 Then
                    Locate(NeckPt, ShoulderRight, 0.5, P1)
                    FilledEaseCircleMarking(P1)
                End If

                'front under shoulder line
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
                Select Case udtStyle.ShoulderPlacket
                    Case PlacketFlag
                        'draw placket
                        DrawMarkings(ShoulderPt, ShoulderLeft)
                        Locate(ShoulderPt, ShoulderLeft, shwidth, P0)
                        Locate(ShoulderLeft, ShoulderPt, shwidth, P1)

                        Select Case giFBodySide
                            Case GarmentBodies.RightBody
                                LinePt(ShoulderPt, P0, shwidth, -gdRAngle, P0)
                                LinePt(ShoulderLeft, P1, shwidth, gdRAngle, P1)
                            Case Else
                                LinePt(ShoulderPt, P0, shwidth, gdRAngle, P0)
                                LinePt(ShoulderLeft, P1, shwidth, -gdRAngle, P1)
                        End Select
                        'shoulder line
                        LocateMid(ShoulderLeft, P1, P2)
                        LocateMid(ShoulderPt, P0, P3)
                        AddLineBP(P0, P1)
                        AddLineBP(ShoulderPt, P0)
                        AddLineBP(ShoulderLeft, P1)
                        DrawMarkings(P2, P3)
                    Case Else 'no placket
                        AddLineBP(ShoulderLeft, ShoulderPt)
                End Select
                If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.BDarts <> 5 Then
                    Locate(ShoulderPt, ShoulderLeft, 0.5, P0)
                    FilledEaseCircleMarking(P0)
                End If
                ' Restores the upper-front layer and colour for later drawing.
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
            Case udtStyle.FDarts = 4
                If udtStyle.FDartShape = 2 Then
                    LocateMid(NeckPt, ShoulderPt, dpP0)
                    dpP0.Y = dpP0.Y + 0.5
                    AddArcBP(ShoulderPt, dpP0, NeckPt)
                    gdFShLth = Math.Round(LINELENGTH(NeckPt, ShoulderPt), 3)
                    LocatePtArc(ShoulderPt, dpP0, NeckPt, 0.5, P0)
                    LocatePtArc(NeckPt, dpP0, ShoulderPt, 0.5, P1)
                    FilledEaseCircleMarking(P0)
                    FilledEaseCircleMarking(P1)
                Else
                    AddLineBP(NeckPt, ShoulderRight)
                    AddLineBP(ShoulderLeft, ShoulderPt)
                    gdFShLth = Math.Round(LINELENGTH(NeckPt, ShoulderRight) + LINELENGTH(ShoulderLeft, ShoulderPt), 3)
                    If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.BDarts <> 5 Then
                        Locate(ShoulderPt, ShoulderLeft, 0.5, P0)
                        Locate(NeckPt, ShoulderRight, 0.5, P1)
                        FilledEaseCircleMarking(P0)
                        FilledEaseCircleMarking(P1)
                    End If
                End If
            Case Else
                Select Case udtStyle.ShoulderPlacket
                    Case PlacketFlag
                        'draw placket
                        DrawMarkings(NeckPt, ShoulderPt)
                        Locate(NeckPt, ShoulderPt, shwidth, P0)
                        Locate(ShoulderPt, NeckPt, shwidth, P1)
                        Select Case giFBodySide
                            Case GarmentBodies.RightBody
                                LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                                LinePt(ShoulderPt, P1, shwidth, -gdRAngle, P1)
                            Case Else
                                LinePt(NeckPt, P0, shwidth, -gdRAngle, P0)
                                LinePt(ShoulderPt, P1, shwidth, gdRAngle, P1)
                        End Select
                        'shoulder line
                        LocateMid(NeckPt, P0, P2)
                        LocateMid(ShoulderPt, P1, P3)
                        AddLineBP(P0, P1)
                        AddLineBP(NeckPt, P0)
                        If udtStyleText.UStyle = "Dolman" Then
                            'back dolman shoulder seam is drawn in draw back princess shoulder
                            DrawMarkings(ShoulderPt, P1)
                        Else
                            AddLineBP(ShoulderPt, P1)
                        End If
                        DrawMarkings(P2, P3)
                    Case Else 'no placket
                        AddLineBP(NeckPt, ShoulderPt)
                End Select
                ' Rounded to three decimals here, as in the dart cases.
                gdFShLth = Math.Round(LINELENGTH(NeckPt, ShoulderPt), 3)
                If udtStyleText.UStyle <> "Dolman" Then
                    ' Dolman skips the ease marks, and so does any placket, since ShoulderPlacket
                    ' must be False.
                    If LegLength > gdFShLth And udtSetting.ShoulderLength = 0 And udtStyle.ShoulderPlacket = False And udtStyle.BDarts <> 5 Then
                        Locate(ShoulderPt, NeckPt, 0.5, P0)
                        Locate(NeckPt, ShoulderPt, 0.5, P1)
                        FilledEaseCircleMarking(P1)
                        FilledEaseCircleMarking(P0)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Princess front dolman has three segments, on layers 100, 102 and 126: neck to shoulder,
    ''' shoulder to ShortTopPt, and ShortTopPt to wrist. ShortTopPt ends ButtonWidth + 0.25 right of
    ''' where it was passed.
    ''' </summary>
    Friend Sub DrawFrontShoulderLineDolmanPrincess(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d, ByVal ShoulderPt As Point2d, ByVal ShortTopPt As Point2d)
        Dim PlacketFlag As Boolean = True
        Dim shwidth As Double = udtSetting.ButtonWidth * 2 + 0.375
        'draw upper part of shoulder line
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                DrawMarkings(NeckPt, ShoulderPt)
                Locate(NeckPt, ShoulderPt, shwidth, P0)
                Locate(ShoulderPt, NeckPt, shwidth, P1)
                Select Case giFBodySide
                    Case GarmentBodies.RightBody
                        LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                        LinePt(ShoulderPt, P1, shwidth, -gdRAngle, P1)
                    Case Else
                        LinePt(NeckPt, P0, shwidth, -gdRAngle, P0)
                        LinePt(ShoulderPt, P1, shwidth, gdRAngle, P1)
                End Select
                'shoulder line
                LocateMid(NeckPt, P0, P2)
                LocateMid(ShoulderPt, P1, P3)
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShoulderPt, P1)
                DrawMarkings(P2, P3)
            Case Else 'no placket
                AddLineBP(NeckPt, ShoulderPt)
        End Select
        'draw lower part of shoulder line
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X - (udtSetting.ButtonWidth * 2 + 0.375)
                DrawMarkings(ShoulderPt, ShortTopPt)
                Locate(ShoulderPt, ShortTopPt, shwidth, P0)
                Locate(ShortTopPt, ShoulderPt, shwidth, P1)
                Select Case giFBodySide
                    Case GarmentBodies.RightBody
                        LinePt(ShoulderPt, P0, shwidth, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, -gdRAngle, P1)
                    Case Else
                        LinePt(ShoulderPt, P0, shwidth, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, gdRAngle, P1)
                End Select
                'shoulder line
                LocateMid(ShortTopPt, P1, P2)
                LocateMid(ShoulderPt, P0, P3)
                AddLineBP(P0, P1)
                AddLineBP(ShoulderPt, P0)
                AddLineBP(ShortTopPt, P1)
                DrawMarkings(P2, P3)
            Case Else 'no placket
                AddLineBP(ShoulderPt, ShortTopPt)
        End Select
        'draw lower part of shoulder seam
        gActiveCAD.SetLayer(-1, 126)
        gActiveCAD.SetColor(-1, colSleeveShort)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375) + (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                Locate(TopWristPt, ShortTopPt, shwidth, P0)
                Locate(ShortTopPt, TopWristPt, shwidth, P1)
                Select Case giFBodySide
                    Case GarmentBodies.RightBody
                        LinePt(TopWristPt, P0, shwidth, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, gdRAngle, P1)
                    Case Else
                        LinePt(TopWristPt, P0, shwidth, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, -gdRAngle, P1)
                End Select
                'shoulder line
                LocateMid(ShortTopPt, P1, P2)
                LocateMid(TopWristPt, P0, P3)
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
                DrawMarkings(P2, P3)
            Case Else 'no placket
                AddLineBP(ShortTopPt, TopWristPt)
        End Select
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
    End Sub

    ''' <summary>
    ''' Front dolman: neck to ShortTopPt on the upper front layer, then ShortTopPt to TopWristPt on
    ''' layer 126. The points are ByVal, so the X shifts stay local. With a placket, ShortTopPt
    ''' moves left by the front width, then right by the front plus back width, ending ButtonWidth +
    ''' 0.25 right of its start. ButtonWidth 0.5 gives -1.375 then +2.125, a net +0.75.
    ''' </summary>
    Friend Sub DrawFrontShoulderLineDolman(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d, ByVal ShortTopPt As Point2d)
        Dim PlacketFlag As Boolean = True
        Dim shwidth As Double = udtSetting.ButtonWidth * 2 + 0.375
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X - shwidth
                DrawMarkings(NeckPt, ShortTopPt)
                Locate(NeckPt, ShortTopPt, shwidth, P0)
                Locate(ShortTopPt, NeckPt, shwidth, P1)
                Select Case giFBodySide
                    Case GarmentBodies.RightBody
                        LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, -gdRAngle, P1)
                    Case Else
                        LinePt(NeckPt, P0, shwidth, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, gdRAngle, P1)
                End Select
                'shoulder line
                LocateMid(NeckPt, P0, P2)
                LocateMid(ShortTopPt, P1, P3)
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShortTopPt, P1)
                DrawMarkings(P2, P3)
            Case Else 'no placket
                AddLineBP(NeckPt, ShortTopPt)
        End Select
        'draw lower part of shoulder  seam
        gActiveCAD.SetLayer(-1, 126)
        gActiveCAD.SetColor(-1, colSleeveShort)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375) + (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                Locate(TopWristPt, ShortTopPt, shwidth, P0)
                Locate(ShortTopPt, TopWristPt, shwidth, P1)
                Select Case giFBodySide
                    Case GarmentBodies.RightBody
                        LinePt(TopWristPt, P0, shwidth, -gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, gdRAngle, P1)
                    Case Else
                        LinePt(TopWristPt, P0, shwidth, gdRAngle, P0)
                        LinePt(ShortTopPt, P1, shwidth, -gdRAngle, P1)
                End Select
                'shoulder line
                LocateMid(ShortTopPt, P1, P2)
                LocateMid(TopWristPt, P0, P3)
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
                DrawMarkings(P2, P3)
            Case Else 'no placket
                AddLineBP(ShortTopPt, TopWristPt)
        End Select
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
    End Sub

    ''' <summary>
    ''' Princess back dolman uses layers 104, 105 and 127. ShortTopPt ends ButtonWidth + 0.25 left
    ''' of where it was passed, and the layer returns to 104.
    ''' </summary>
    Friend Sub DrawBackShoulderLineDolmanPrincess(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d, ByVal ShoulderPt As Point2d, ByVal ShortTopPt As Point2d)
        Dim PlacketFlag As Boolean = True
        Dim shwidth As Double = udtSetting.ButtonWidth + 0.25
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                DrawMarkings(NeckPt, ShoulderPt)
                Locate(NeckPt, ShoulderPt, shwidth, P0)
                Locate(ShoulderPt, NeckPt, shwidth, P1)
                LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                LinePt(ShoulderPt, P1, shwidth, -gdRAngle, P1)
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShoulderPt, P1)
            Case Else 'no placket
                AddLineBP(NeckPt, ShoulderPt)
        End Select
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375)
                DrawMarkings(ShortTopPt, ShoulderPt)
                Locate(ShortTopPt, ShoulderPt, shwidth, P0)
                Locate(ShoulderPt, ShortTopPt, shwidth, P1)
                LinePt(ShortTopPt, P0, shwidth, -gdRAngle, P0)
                LinePt(ShoulderPt, P1, shwidth, gdRAngle, P1)
                AddLineBP(P0, P1)
                AddLineBP(ShortTopPt, P0)
                AddLineBP(ShoulderPt, P1)
            Case Else 'no placket
                AddLineBP(ShortTopPt, ShoulderPt)
        End Select
        gActiveCAD.SetLayer(-1, 127)
        gActiveCAD.SetColor(-1, colSleeveShortBack)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X - (udtSetting.ButtonWidth * 2 + 0.375) - (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                Locate(TopWristPt, ShortTopPt, shwidth, P0)
                Locate(ShortTopPt, TopWristPt, shwidth, P1)
                LinePt(TopWristPt, P0, shwidth, -gdRAngle, P0)
                LinePt(ShortTopPt, P1, shwidth, gdRAngle, P1)
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
            Case Else 'no placket
                AddLineBP(TopWristPt, ShortTopPt)
        End Select
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
    End Sub

    ''' <summary>
    ''' Back dolman reverses the front shifts: right by the front width, then left by the front plus
    ''' back width, ending ButtonWidth + 0.25 left of its start. Placket turns use fixed signs.
    ''' </summary>
    Friend Sub DrawBackShoulderLineDolman(ByVal NeckPt As Point2d, ByVal TopWristPt As Point2d, ByVal ShortTopPt As Point2d)
        Dim PlacketFlag As Boolean = True
        Dim shwidth As Double = udtSetting.ButtonWidth + 0.25
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X + (udtSetting.ButtonWidth * 2 + 0.375)
                DrawMarkings(NeckPt, ShortTopPt)
                Locate(NeckPt, ShortTopPt, shwidth, P0)
                Locate(ShortTopPt, NeckPt, shwidth, P1)
                LinePt(NeckPt, P0, shwidth, gdRAngle, P0)
                LinePt(ShortTopPt, P1, shwidth, -gdRAngle, P1)
                AddLineBP(P0, P1)
                AddLineBP(NeckPt, P0)
                AddLineBP(ShortTopPt, P1)
            Case Else 'no placket
                AddLineBP(NeckPt, ShortTopPt)
        End Select
        gActiveCAD.SetLayer(-1, 127)
        gActiveCAD.SetColor(-1, colSleeveShortBack)
        Select Case udtStyle.ShoulderPlacket
            Case PlacketFlag
                'draw placket
                ShortTopPt.X = ShortTopPt.X - (udtSetting.ButtonWidth * 2 + 0.375) - (udtSetting.ButtonWidth + 0.25)
                DrawMarkings(TopWristPt, ShortTopPt)
                Locate(TopWristPt, ShortTopPt, shwidth, P0)
                Locate(ShortTopPt, TopWristPt, shwidth, P1)
                LinePt(TopWristPt, P0, shwidth, -gdRAngle, P0)
                LinePt(ShortTopPt, P1, shwidth, gdRAngle, P1)
                AddLineBP(P0, P1)
                AddLineBP(TopWristPt, P0)
                AddLineBP(ShortTopPt, P1)
            Case Else 'no placket
                AddLineBP(TopWristPt, ShortTopPt)
        End Select
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
    End Sub

End Module
