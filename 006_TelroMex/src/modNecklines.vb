Module modNecklines
    'Subs for drawing different bodice necklines

    Private dpP0, dpP1, dpP2 As modStructures.Point2d
    Private lReturnVal As Integer

    Private CenterTop, CenterBottom, Int1 As Point2d
    Private CfYokeLength, YokeCfLength As Double

    Private BNeckPt As Point2d
    Private FShHt, Ff, FSw, FShRise, RiseA, RiseB, CfAtNeck, BChest, Fb, BShHt, BShrise, Bsw, RiseC, RiseD, Depth, Neck As Double
    Private P0, P1, P2, P3 As Point2d
    Private FExtension, BExtension, LegLength, dAngle, HemAllowance, ArcLength As Double

    Public gdpDrapedCFPt As Point2d

    ''' <summary>
    ''' Order matters. The Calc step fills the module fields that CalcNeckShoulderPoints reads.
    ''' DrawFrontNeckline sets CfAtNeck before DrawCenterFront uses it. DrawBackNeckline lowers Cb
    ''' by BNeckDepth before DrawCenterBack receives it.
    ''' </summary>
    Friend Sub SheathNecklines(SideDartAngle As Double, FrontFinLength As Double, BackFrontFinLength As Double,
                               BustAdj As Double, HemAllowance As Double)

        Dim Cb As Double

        'Calculate shoulder length and styleline shoulder point heights
        Select Case udtStyleText.UStyle
            ' Knit styles use the knit calculation, except body type 2, which uses the woven one.
            Case "Knit Sheath", "Leotard", "Bodysuit"
                If udtGlobal.BodyType <> 2 Then
                    Call CalcKnitNeckline(Cb, BustAdj)
                Else
                    Call CalcNeckline(Cb)
                End If
            Case Else
                Call CalcNeckline(Cb)
        End Select

        'Locate neck and shoulder points
        Call CalcNeckShoulderPoints(BustAdj)
        'Draw front neckline
        Call DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension)
        'Draw Center Front
        Call DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension,
                                CfAtNeck, HemAllowance)
        'Draw back neckline
        Call DrawBackNeckline(Cb, BackFrontFinLength - udtSetting.CbExtension)
        'Draw center back
        Call DrawCenterBack(BackFrontFinLength - udtSetting.CbExtension, Cb, HemAllowance, BExtension)

    End Sub

    Friend Sub CalcNeckline(ByRef Cb As Double)

        ' This sub routine calculates the location of the neck and shoulder points.

        ' Calculate shoulder length and styleline shoulder point heights
        udtMeas.ShLth = Math.Round((udtMeas.FWidth - udtMeas.NeckCir / 3.14159265358979) / 2 - 0.625, 2)

        ' Calculate center front height
        Ff = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2

        ' Calculate the height of the shoulder point
        FShHt = Math.Sqrt(gdFSlope ^ 2 - FSw ^ 2) + udtSetting.FShoulderPoint

        ' Calculate the style-line shoulder height
        RiseA = Ff - FShHt
        ' Gives the horizontal reach of the shoulder from the neck by Pythagoras. For example,
        ' ShLth 4 and RiseA 2.4 give 16 - 5.76 = 10.24, whose root is 3.2, so FShRise = 8 - 3.2 =
        ' 4.8 with FSw 8. A RiseA larger than ShLth makes RiseB negative and FShRise NaN.
        RiseB = udtMeas.ShLth ^ 2 - RiseA ^ 2
        FShRise = FSw - Math.Sqrt(RiseB)

        Depth = udtMeas.Cf / 3 * 2

        ' Calculate the back neck and shoulder heights
        Cb = udtMeas.Cb
        Fb = Cb + 1 + udtSetting.BNeckPoint
        Bsw = udtMeas.BWidth / 2
        BShHt = Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2) + udtSetting.BShoulderPoint
        ' For example, NeckCir 15 gives (16 / 2 - 1) / 2 = 3.5; the knit version adds 2 instead of
        ' 1, giving 3.75.
        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2

    End Sub

    Friend Sub CalcKnitNeckline(ByRef Cb As Double, BustAdj As Double)

        ' Overwrites the shared front measurements with back-derived ones, with front length equal
        ' to back length minus 2. Any later code reading udtMeas.Cf, FSlope or FWidth sees these
        ' values.
        udtMeas.Cf = udtMeas.Cb - 2
        udtMeas.FSlope = udtMeas.BSlope
        udtMeas.FWidth = udtMeas.BWidth

        ' Calculate the back neck and shoulder heights
        Cb = udtMeas.Cb
        Fb = Cb + 1 + udtSetting.BNeckPoint
        Bsw = udtMeas.BWidth / 2
        ' Knit shoulder heights come from the back length and settings rather than from the slope
        ' measurement.
        BShHt = Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.BShoulderPoint
        Neck = ((udtMeas.NeckCir + 2) / 2 - 1) / 2

        Ff = Cb + 1 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2

        ' Calculate the height of the shoulder point
        FShHt = Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.FShoulderPoint

        ' Calculate the style-line shoulder height
        RiseA = Ff - FShHt
        ' ShLth is not computed in this sub; it uses whatever value udtMeas.ShLth already holds.
        RiseB = udtMeas.ShLth ^ 2 - RiseA ^ 2
        FShRise = FSw - Math.Sqrt(RiseB)

        ' With no front darts, the center back is raised by the same 2 x BustAdj that is applied
        ' to the front points.
        If udtStyle.FDarts = 0 Then Cb = Cb + BustAdj * 2

    End Sub

    Friend Sub CalcNeckShoulderPoints(BustAdj As Double)

        ' This sub routine locates the neck and shoulder points

        Dim a, i, r As Double
        Dim iPt, oPt, sPt, IntersectPt, fSecnd, bSecnd As Point2d
        Dim TempWidth As Double

        iPt.X = -udtSetting.DartPtHorz
        iPt.Y = Ff - udtSetting.DartPtVert
        oPt.X = -Neck
        oPt.Y = Ff
        sPt.X = -FSw
        sPt.Y = FShHt

        ' Neck and Bsw are scaled in place after oPt has already taken the unscaled Neck, so only
        ' the back points see this reduction. A second call without a fresh CalcNeckline would
        ' scale them again.
        Neck = Neck * udtSetting.StretchReduction
        Bsw = Bsw * udtSetting.StretchReduction
        ' Back points are placed relative to -gdBodyWidth, the center back line, measured inward
        ' by the neck and shoulder widths.
        fSecnd.X = -(gdBodyWidth - Neck)
        fSecnd.Y = Fb
        bSecnd.X = -(gdBodyWidth - Bsw)
        bSecnd.Y = BShHt

        ' Select Case statement used to set the secondary point necessary to locate
        ' the neck point.
        Select Case udtStyle.FNeckline
        Case 33
            ' The collar width is added to the neck width for both the front and the back.
            TempWidth = (udtSetting.CollarWidth + udtSetting.NeckWidth)
            Call Locate(oPt, sPt, TempWidth, gdpFNeckPt)
            TempWidth = (udtSetting.CollarWidth + udtSetting.NeckWidth)
            Call Locate(fSecnd, bSecnd, TempWidth, gdpBNeckPt)
        Case 1, 2, 3, 5, 6, 9, 10, 13, 16, 18, 22, 24, 26, 27, 28, 31, 32
            Call Locate(oPt, sPt, udtSetting.NeckWidth, gdpFNeckPt)
            Call Locate(fSecnd, bSecnd, udtSetting.NeckWidth, gdpBNeckPt)
        ' The 0.5 distance is turned into an angle that rotates the bust-to-neck line. The back
        ' uses the negated angle because its layout is mirrored.
        Case 7, 15
            ' Use an arc and the bust line intersection
            r = 0.5
            a = INCHtoRAD(iPt, oPt, r)
            ' Calculate the length of the chord between the two intersections
            i = LINELENGTH(iPt, oPt)
            Call LinePt(iPt, oPt, i, a, IntersectPt)
            Call Locate(sPt, IntersectPt, udtMeas.ShLth / 2, gdpFNeckPt)
            i = LINELENGTH(bSecnd, fSecnd)
            Call LinePt(bSecnd, fSecnd, i, -a, IntersectPt)
            Call Locate(bSecnd, IntersectPt, udtMeas.ShLth / 2, gdpBNeckPt)

        Case 20
            ' The shoulder point is passed first here, the reverse of the NeckWidth cases.
            Call Locate(sPt, oPt, udtMeas.ShLth / 2, gdpFNeckPt)
            Call Locate(bSecnd, fSecnd, udtMeas.ShLth / 2, gdpBNeckPt)
        Case 4, 17, 19
            ' Fixed widths are used here, 2.25 for the front and 2.5 for the back, independent of
            ' NeckWidth.
            TempWidth = 2.25
            Call Locate(sPt, oPt, TempWidth, gdpFNeckPt)
            TempWidth = 2.5
            Call Locate(bSecnd, fSecnd, TempWidth, gdpBNeckPt)
        Case 11, 12, 14
            Call Locate(oPt, sPt, udtSetting.NeckWidth, gdpFNeckPt)
            Call Locate(fSecnd, bSecnd, udtSetting.NeckWidth, gdpBNeckPt)
        Case Else
            Call Locate(oPt, sPt, udtSetting.NeckWidth, gdpFNeckPt)
            Call Locate(fSecnd, bSecnd, udtSetting.NeckWidth, gdpBNeckPt)
        End Select

        ' Locate the front shoulder point and adjust for arm style ease to the side seam
        FSw = udtMeas.FWidth / 2 + gdDesignEase
        gdpFShldPt.X = -(FSw)
        gdpFShldPt.Y = FShHt + gdDesignEase / 2

        ' Locate the back shoulder point and adjust for arm style ease to the side seam
        gdpBShldPt.X = bSecnd.X + gdDesignEase
        gdpBShldPt.Y = bSecnd.Y + (gdDesignEase / 2)

        ' If a horizontal full bust adjustment has been made then adjust the height of the neck
        gdpFNeckPt.X = gdpFNeckPt.X * udtSetting.StretchReduction
        gdpFNeckPt.Y = gdpFNeckPt.Y + BustAdj * 2
        gdpFShldPt.X = gdpFShldPt.X * udtSetting.StretchReduction
        gdpFShldPt.Y = gdpFShldPt.Y + BustAdj * 2
        ' If there are no darts then adjust the back neckline height
        If udtStyle.FDarts = 0 Then gdpBNeckPt.Y = gdpBNeckPt.Y + BustAdj * 2

        ' Adjust back shoulder height for first bust adjustment
        If udtStyle.FDarts = 0 Then gdpBShldPt.Y = gdpBShldPt.Y + BustAdj * 2

    End Sub

    Friend Sub DrawCenterFront(ByRef SideDartAngle As Double, ByRef BustAdj As Double, ByRef FinLength As Double,
                               ByRef FExtension As Double, ByRef CfAtNeck As Double, ByRef HemAllowance As Double)

        Dim dpP2 As Point2d

        ' Set drawing layer to paper
        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, colUFront)

        ' Define a point for the hemline at the center front
        dpP2.X = 0
        dpP2.Y = FinLength

        ' Define the center point at the neck
        dpP1.X = 0
        dpP1.Y = CfAtNeck

        ' Placket styles exit early, so they get no place-on-fold text and none of the seam
        ' allowance lines below.
        Select Case udtStyleText.UStyle
            ' For these styles the placket will be drawn at the center front
            Case "Bodysuit", "Shirt", "Jumpsuit"
                Call AddLineBP(dpP2, dpP1)

                ' Add the grain line
                dpP0.X = -0.125
                dpP0.Y = CfAtNeck / 2

                ' Draw grain line CF text 
                DrawCFText(dpP0)
                Exit Sub

            Case Else
                Call DrawCF(dpP2, dpP1)

                ' Add the grain line
                dpP0.X = -0.125
                dpP0.Y = CfAtNeck / 2

                ' Draw grain line CF text
                DrawCFText(dpP0)

                ' Place on fold text
                dpP0.X = -0.125
                ' The fold text sits 2 units off the neck point along the center front.
                dpP0.Y = CfAtNeck - 2
                DrawPlaceOnFoldText(dpP0)
        End Select

        ' Add the hemline seam allowance if necessary
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            dpP1.X = 0
            dpP1.Y = CfAtNeck + udtSetting.SeamAll
            DrawHemlineSeam(dpP0, dpP1)

            dpP1.X = 0
            dpP1.Y = FinLength - udtSetting.SeamAll
            DrawHemlineSeam(dpP2, dpP1)
        End If

    End Sub

    Friend Sub DrawCenterBack(ByRef BackFinLength As Double, ByRef Cb As Double, ByRef HemAllowance As Double,
                              ByRef BExtension As Double)

        ' Set drawing layer to paper
        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        Select Case udtStyleText.UStyle
            Case "Leotard"

                dpP0.X = -(gdBodyWidth - gdCbIndent)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = Cb

                ' A positive indent slants the line so the hem end sits gdCbIndent inside the neck
                ' end. Leotards with no indent on body types 0 or 2 use DrawCB; all others use a
                ' plain line.
                If gdCbIndent > 0 Then
                    Call AddLineBP(dpP0, dpP1)
                Else
                    Select Case udtGlobal.BodyType
                        Case 0, 2
                            Call DrawCB(dpP0, dpP1)
                        Case Else
                            Call AddLineBP(dpP0, dpP1)
                    End Select
                End If

            Case "Bodysuit", "Jumpsuit"

                dpP0.X = -(gdBodyWidth - gdCbIndent)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = Cb
                Call AddLineBP(dpP0, dpP1)

            Case "Shirt"

                ' For a shirt the placket will be drawn at the center front
                dpP0.X = -(gdBodyWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = Cb
                Call DrawCB(dpP0, dpP1)

            Case Else
                dpP0.X = -(gdBodyWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = Cb

                Call AddLineBP(dpP0, dpP1)
        End Select

        ' Add the grain line
        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = Cb - 1
        DrawCBText(dpP0)

        ' Leotards, bodysuits and closure 4 get no center back seam lines here. Otherwise the neck
        ' end uses SeamAll and the hem end uses HemAllowance.
        If udtStyleText.UStyle <> "Leotard" And udtStyleText.UStyle <> "Bodysuit" Then

            If udtSetting.SeamAll > 0 Then
                Select Case udtStyle.UClosure
                    Case 4
                    Case Else
                        ' Add the hemline and neckline seam allowance
                        dpP0.X = -(gdBodyWidth)
                        dpP0.Y = Cb
                        dpP1.X = -(gdBodyWidth)
                        dpP1.Y = Cb + udtSetting.SeamAll
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = -(gdBodyWidth)
                        dpP0.Y = BackFinLength
                        dpP1.X = -(gdBodyWidth)
                        dpP1.Y = BackFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
            End If
        End If

        ' Return to front layout layer
        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, colUFront)

    End Sub

    Friend Sub DrawFrontNeckline(BustAdj As Double, SideDartAngle As Double, FinLength As Double)

        Dim oPt As Point2d

        ' Save the point for the outside of the neckline
        oPt.X = gdpFNeckPt.X
        oPt.Y = gdpFNeckPt.Y

        ' Set drawing layer to paper
        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, colUFront)

        ' Define the inside points of the neckline
        CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

        dpP1.X = -0.25 + udtSetting.FNeckWidth
        dpP1.Y = CfAtNeck + udtSetting.FNeckHeight

        ' Draw the front neckline
        dpP2.X = 0
        dpP2.Y = CfAtNeck

        Call AddArcBP(oPt, dpP1, dpP2)

        ' Stored as the finished front neckline length.
        gdFNeckLength = LENGTHOFARC(oPt, dpP1, dpP2)

    End Sub

    Friend Sub DrawBackNeckline(ByRef Cb As Double, ByRef BackFinLength As Double)

        ' This sub routine draws the back neckline

        ' Set drawing layer to paper
        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ' Cb is ByRef, so the caller's value is lowered by the neck depth, and the lowered value
        ' is what reaches DrawCenterBack.
        Cb = Cb - udtSetting.BNeckDepth

        ' Define the points of the neckline
        dpP0.X = -(gdBodyWidth)
        dpP0.Y = Cb

        dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
        dpP1.Y = Cb + udtSetting.BNeckHeight
        Call AddLineBP(dpP0, dpP1)
        ' The back neck length is this straight leg plus the arc. With zero BNeckWidth and
        ' BNeckHeight the leg is 0.5 long.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
        dpP0.Y = Cb + udtSetting.BNeckHeight
        ' The second arc point lies 0.25 further along, at the same height as the end of the leg.
        dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
        dpP1.Y = Cb + udtSetting.BNeckHeight

        Call AddArcBP(dpP0, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BNeckPt) + LegLength

        ' Restores the front layer so that drawing after this sub goes to the front piece.
        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, colUFront)

    End Sub

    Friend Sub DrawAlternateCenterFront(ByRef CfAtNeck As Double, FinLength As Double,
                                        FExtension As Double, HemAllowance As Double)

        Dim dpP2 As Point2d
        Dim ButtonGap As Double

        ' Set drawing layer to paper
        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, colUFront)

        ' Define the hemline point at the center front
        dpP2.X = 0
        dpP2.Y = FinLength

        ' Set the button gap from the button width
        If udtSetting.ButtonWidth < 0.75 Then ButtonGap = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then ButtonGap = 0.5

        dpP0.X = 0
        dpP0.Y = FinLength
        dpP1.X = 0
        dpP1.Y = CfAtNeck
        DrawCF(dpP0, dpP1)
        gdFinCFLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = FinLength
        dpP1.X = FExtension
        dpP1.Y = CfAtNeck
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = FinLength
        dpP1.X = 0
        dpP1.Y = FinLength
        ' HEMLINE SEAM
        DrawHemlineSeam(dpP0, dpP1)

        ' HEMLINE SEAM
        If udtSetting.SeamAll > 0 Then
            Select Case udtStyle.UClosure
                Case 8
                    Select Case udtStyleText.HemlineTreatment
                        Case "None"
                            Select Case udtStyle.HemShape
                                Case 1
                                    ' Add line for seam allowance
                                    dpP0.X = 0
                                    dpP0.Y = FinLength - HemAllowance
                                    ' For closure 8 with hem shape 1, the seam line runs out to
                                    ' three extensions plus the seam allowance. For example,
                                    ' FExtension 1 and SeamAll 0.625 reach X = 3.625.
                                    dpP1.X = FExtension * 3 + udtSetting.SeamAll
                                    dpP1.Y = FinLength - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)

                                    dpP0.X = FExtension * 3 + udtSetting.SeamAll
                                    dpP0.Y = FinLength
                                    dpP1.X = FExtension * 3 + udtSetting.SeamAll
                                    dpP1.Y = FinLength - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                            End Select
                    End Select
                Case 1, 2, 7
                    ' Add line for seam allowance
                    dpP0.X = 0
                    dpP0.Y = FinLength - HemAllowance
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = FinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FinLength
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = FinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                ' Closures 0, 4, 5 and 6 get a neckline and hem seam on the center front line
                ' itself, except for bodysuits.
                Case 0, 4, 5, 6
                    If udtStyleText.UStyle <> "Bodysuit" Then
                        ' Neckline Seam
                        dpP0.X = 0
                        dpP0.Y = CfAtNeck
                        dpP1.X = 0
                        dpP1.Y = CfAtNeck + udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)

                        ' HEMLINE SEAM
                        dpP0.X = 0
                        dpP0.Y = FinLength
                        dpP1.X = 0
                        dpP1.Y = FinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                Case Else
                    ' Add line for seam allowance
                    dpP0.X = 0
                    dpP0.Y = FinLength - HemAllowance
                    dpP1.X = udtSetting.SeamAll
                    dpP1.Y = FinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = udtSetting.SeamAll
                    dpP0.Y = FinLength
                    dpP1.X = udtSetting.SeamAll
                    dpP1.Y = FinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

    End Sub

    Friend Sub DrawAlternateCenterBack(FinLength As Double,
                                        CbAtNeck As Double, HemAllowance As Double,
                                        BExtension As Double)

        ' Draw the center back line from the new waistline height to the neck
        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        ' Closure 4 draws a straight center back. Other closures start from the indented points
        ' below, which most of the branches then redefine.
        Select Case udtStyle.UClosure
            Case 4
                dpP0.X = -(gdBodyWidth)
                dpP0.Y = FinLength
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = CbAtNeck
                Call AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = -(gdBodyWidth - gdCbIndent)
                dpP0.Y = FinLength
                dpP1.X = -(gdBodyWidth)
                dpP1.Y = CbAtNeck

                Select Case giGarmentType
                    Case 12
                        ' With no indent, garment type 12 draws the center back shortened by
                        ' SeamAll at each end.
                        If gdCbIndent > 0 Then
                            dpP0.X = -(gdBodyWidth - gdCbIndent)
                            dpP0.Y = FinLength
                            dpP1.X = -(gdBodyWidth)
                            dpP1.Y = CbAtNeck
                            Call AddLineBP(dpP0, dpP1)
                        Else
                            dpP0.X = -(gdBodyWidth - gdCbIndent)
                            dpP0.Y = FinLength - udtSetting.SeamAll
                            dpP1.X = -(gdBodyWidth)
                            dpP1.Y = CbAtNeck + udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                        End If
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Bodysuit"
                                Call AddLineBP(dpP0, dpP1)
                            Case Else
                                If gdCbIndent > 0 Then
                                    dpP0.X = -(gdBodyWidth - gdCbIndent)
                                    dpP0.Y = FinLength
                                    dpP1.X = -(gdBodyWidth)
                                    dpP1.Y = CbAtNeck
                                    Call AddLineBP(dpP0, dpP1)
                                Else
                                    dpP0.X = -(gdBodyWidth - gdCbIndent)
                                    dpP0.Y = FinLength - udtSetting.SeamAll
                                    dpP1.X = -(gdBodyWidth)
                                    dpP1.Y = CbAtNeck + udtSetting.SeamAll
                                    DrawCF(dpP0, dpP1)
                                End If

                                ' Add the place on fold text
                                dpP0.X = -(gdBodyWidth - 0.25)
                                dpP0.Y = CbAtNeck - 1
                                DrawPlaceOnFoldText(dpP0)
                        End Select
                End Select
        End Select

        ' Add hemline and neckline seam allowance if necessary
        If udtSetting.SeamAll > 0 And Not (giGarmentType = 12) Then
            Select Case udtStyle.UClosure
                Case 4
                    ' Add line for seam allowance
                    dpP0.X = -(gdBodyWidth)
                    dpP0.Y = FinLength - HemAllowance
                    ' The closure 4 seam line runs past the center back by SeamAll, away from the
                    ' piece.
                    dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP1.Y = FinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP0.Y = FinLength
                    dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
                    dpP1.Y = FinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                Case 0, 1, 2, 3, 5, 7, 8, 12
                    If udtStyleText.UStyle <> "Bodysuit" And udtStyleText.UStyle <> "Leotard" Then
                        dpP0.X = -(gdBodyWidth)
                        dpP0.Y = CbAtNeck
                        dpP1.X = -(gdBodyWidth)
                        dpP1.Y = CbAtNeck + udtSetting.SeamAll
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = -(gdBodyWidth)
                        dpP0.Y = FinLength
                        dpP1.X = -(gdBodyWidth)
                        dpP1.Y = FinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Shirts always use the woven calculation and pass zero for the bust adjustment and dart
    ''' angle, so no bust raise is applied.
    ''' </summary>
    Friend Sub ShirtNecklines(ByRef FinLength As Double, ByRef HemAllowance As Double)

        ' This sub draws the necklines for the bodice of a shirt
        Dim Cb As Double

        ' Calculate shoulder length and draping bodice neck/shoulder/center points
        Call CalcNeckline(Cb)

        ' Must follow CalcNeckline, which supplies the module fields this call reads and scales.
        Call CalcNeckShoulderPoints(0)
        ' Draw front neckline
        Call DrawFrontNeckline(0, 0, FinLength)
        ' Draw Center Front
        Call DrawCenterFront(0, 0, FinLength - udtSetting.CfExtension, FExtension, CfAtNeck, HemAllowance)
        ' Draw back neckline
        Call DrawBackNeckline(Cb, FinLength)
        ' Draw center back
        Call DrawCenterBack(FinLength - udtSetting.CbExtension, Cb, HemAllowance, BExtension)

    End Sub

End Module
