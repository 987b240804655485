' Draws the back neckline facing pattern piece onto the active CAD drawing, working on layer 139
' in colFacingBack and switching back to layer 129 with colFacingFront after each drawing step.
' BackNecklineFacings is the entry point. It fills the shared CbNeckPt and extension fields and
' works out a fin length from the back closure and length codes. It then runs the neckline, center
' back, optional shoulder line, upper edge, lower edge, seam and hem steps in that order. The
' udtStyle codes pick each branch, while udtSetting and the gdp* global points supply distances
' and anchor points. The lower edge step reads the shoulder point that the upper edge step leaves
' in the module fields, so the upper edge must run first.
Option Strict Off
Option Explicit On
Module modNeckineBackFacings

    'facing variables

    'Variables to locate points
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim bReturnVal As Boolean
    ''' <summary>
    ''' BNeckPt and BShoulderPt are shared between methods. DrawFacingBackShoulderLine and
    ''' DrawBackUpperOutsideEdge overwrite them from gdpBNeckPt and gdpBShldPt, and
    ''' DrawBackLowerOutsideEdge then reads BShoulderPt.X for several neckline codes without setting
    ''' it itself.
    ''' </summary>
    Dim Int1, BNeckPt, BShoulderPt As Point2d
    Dim P0, P1 As Point2d
    Dim FHip, BHip As Double
    ''' <summary>
    ''' GetExtensions in BackNecklineFacings fills these. DrawBackLowerOutsideEdge also reads
    ''' BExtension directly, as the distance the bottom edge runs to the left of the center back X.
    ''' </summary>
    Dim FExtension, BExtension As Double
    Dim HemAllowance As Double
    Dim MaxZoom As Point2d
    ''' <summary>
    ''' Only BackNecklineFacings sets this. The drawing methods declare a parameter with the same
    ''' name, which shadows this field and receives BackFinLength minus udtSetting.CbExtension. The
    ''' hem routines get the unadjusted value.
    ''' </summary>
    Dim BackFinLength As Double

    'Added for Hidden
    Dim CbNeckPt As Point2d
    Dim CbHem As Point2d
    Dim BSideHem As Point2d
    Friend Sub BackNecklineFacings()


        ';*************************  Back **************************************

        GetCbNeckPoint(CbNeckPt)
        ' This must run before DrawCenterBackFacing and DrawBackLowerOutsideEdge, both of which
        ' depend on BExtension.
        GetExtensions(FExtension, BExtension)

        'Calculates locations and angles.
        CalcNeckline()

        'Fin and Hem Allowance Calculations
        Select Case udtStyle.BClosure
            ' Closures 3, 4 and 20 with length codes 0, 1 or 4 negate the fin length. For example,
            ' FinLength 5 gives -5, and with CbExtension 2 the edge steps receive -5 - 2 = -7.
            Case 3, 4, 20
                Select Case udtStyle.ULength
                    Case 0, 1, 4
                        BackFinLength = -udtSetting.FinLength
                    ' Any other length code uses RaiseWaist, whatever the closure.
                    Case Else
                        BackFinLength = udtSetting.RaiseWaist
                End Select
            Case Else
                Select Case udtStyle.ULength
                    Case 0, 1, 4
                        ' Without those closures the short lengths get no fin, so the edge steps
                        ' receive just minus CbExtension.
                        BackFinLength = 0
                    Case Else
                        BackFinLength = udtSetting.RaiseWaist
                End Select
        End Select

        HemAllowance = udtSetting.SeamAll



        ';----------------------Neckline Shapes ------------------------
        DrawBackNeckline((BackFinLength - udtSetting.CbExtension), 139, colFacingBack)

        ';----------------------Neckline Closures ------------------------
        DrawCenterBackFacing((BackFinLength - udtSetting.CbExtension), BExtension)

        ' Only these four style names get a separate shoulder line, and not for back necklines 13
        ' or 16. For those two, the upper edge step draws its own line down from the shoulder or
        ' armscye point.
        Select Case udtStyleText.UStyle
            Case "Arcs 1", "Asymmetry 1", "Flower Power 1", "Rectangles 1"

                ';-------------------------Armholes ---------------------------------
                'Where the upper edge of the backside facing and the backside of the
                'front facing meet under the armpit ie the bottom of the armhole.
                If (Not (udtStyle.BNeckline = 16) And Not (udtStyle.BNeckline = 13)) Then

                    DrawFacingBackShoulderLine(CbNeckPt)

                End If
        End Select

        ';-----------OutSide Edge Upper  back  ------------
        DrawBackUpperOutsideEdge(CbNeckPt, (BackFinLength - udtSetting.CbExtension))


        ';----------OutSide Edge Lower back  -------------------
        DrawBackLowerOutsideEdge(CbNeckPt, (BackFinLength - udtSetting.CbExtension))

        ';------------Seams All Round------------------------
        If (udtSetting.SeamAll > 0) Then

            ' A SeamAll of zero or less skips the seam pass entirely.
            Call AddSeams(139, colFacingBack, True)

        End If

        ';--------------Hem shapes--------------------------------
        Select Case udtStyle.HemShape

            ' Hem shapes other than 3, 4, 7 and 10 add no back hem here.
            Case 3, 4

                ' The hem steps take the fin length before CbExtension is subtracted, unlike the
                ' edge steps above.
                DrawStraightBackHemShape(BackFinLength)

            Case 7, 10

                ' Only closure 3 gets the plain V hem; every other closure with these hem shapes
                ' uses the zipper variant.
                If udtStyle.BClosure = 3 Then
                    DrawVBackHemShape(BackFinLength)
                Else
                    'Used for style Standard Hip Length Wrap Zipper, England
                    DrawVBackHemShapeForZipper(BackFinLength)
                End If


        End Select


    End Sub
    ''' <summary>
    ''' Draws the facing's shoulder edge between the back neck point and a point along the shoulder
    ''' line, at a distance that depends on the neckline and facing kind.
    ''' </summary>
    Friend Sub DrawFacingBackShoulderLine(CbNeckPt As Point2d)
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' The method works on copies held in the shared fields, so the global gdpBNeckPt and
        ' gdpBShldPt are never passed as the last Locate argument here.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y

        ' Dart codes 2 and 4 set the same dpP0 on the Y = 0 line. For example, gdBodyWidth 24 and
        ' BTorsoDartPosition 6 give X = -18.
        Select Case (udtStyle.BDarts)
            Case 2 'Under Arms
                dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                dpP0.Y = 0
            Case 4 'At Sides
                dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                dpP0.Y = 0
        End Select

        Select Case udtStyle.FNeckline

            ' A front halter neckline measures by gdBLegLength. BShoulderPt is passed both as the
            ' direction point and as the last argument.
            Case 20  'Halter
                Locate(BNeckPt, BShoulderPt, gdBLegLength, BShoulderPt)
                AddLineBP(BNeckPt, BShoulderPt)


            Case Else

                ' Ordinary facings measure FacingWidth along the line, while combo facings use
                ' gdFShLth instead.
                If Not gbComboFacing Then
                    Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
                Else
                    'Hipster Skirt
                    Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)

                End If
                AddLineBP(BShoulderPt, BNeckPt)
        End Select

        ' Restores the front facing layer and colour that the other facing code expects to be
        ' active.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Draws the upper outer boundary of the back facing, from the shoulder side down to the fin or
    ''' facing depth. When gbComboFacing is set, it hands the whole armhole outline to a combo
    ''' routine instead.
    ''' </summary>
    Friend Sub DrawBackUpperOutsideEdge(CbNeckPt As Point2d, BackFinLength As Double)
        Dim Point1 As Point2d = New Point2d()
        Dim Point2 As Point2d = New Point2d()
        If gbComboFacing Then

            ' Combo facings skip the layer switch and all point work below. The layer number is
            ' passed straight to the combo routine, and BShoulderPt keeps whatever earlier steps
            ' left in it.
            Select Case udtStyle.ArmholeType


                Case 11  'Halter

                    Select Case udtStyleText.UStyle
                        ' The four listed styles use the BothSides variant of each combo routine.
                        Case "Arcs 1", "Asymmetry 1", "Flower Power 1", "Rectangles 1"
                            ComboSheathHalterArmholeFacingBackBothSides(139, colFacingBack)
                        Case Else
                            ComboHalterArmholeFacingBack(139, colFacingBack)
                    End Select




                Case 10  'Contour Band
                    Select Case udtStyleText.UStyle
                        Case "Arcs 1", "Asymmetry 1", "Flower Power 1", "Rectangles 1"
                            ComboSheathSquareArmholeFacingBackBothSides(139, colFacingBack)
                        Case Else
                            ComboSheathSquareArmholeFacingBack(139, colFacingBack)
                    End Select

                Case Else

                    Select Case udtStyleText.UStyle
                        Case "Arcs 1", "Asymmetry 1", "Flower Power 1", "Rectangles 1"
                            ComboSheathArmholeFacingBackBothSides(139, colFacingBack)
                        Case Else
                            ComboSheathArmholeFacingBack(139, colFacingBack)
                    End Select

            End Select

        Else

            gActiveCAD.SetLayer(-1, 139)
            gActiveCAD.SetColor(-1, colFacingBack)

            ' The halter relocates from the raw neck and shoulder points, as
            ' DrawFacingBackShoulderLine does.
            Select Case udtStyle.FNeckline
                Case 20
                    BNeckPt.X = gdpBNeckPt.X
                    BNeckPt.Y = gdpBNeckPt.Y
                    BShoulderPt.X = gdpBShldPt.X
                    BShoulderPt.Y = gdpBShldPt.Y
                    Locate(BNeckPt, BShoulderPt, gdBLegLength, BShoulderPt)
                Case Else
                    ' Other necklines measure FacingWidth from the global neck point, and only
                    ' BShoulderPt is refreshed.
                    BShoulderPt.X = gdpBShldPt.X
                    BShoulderPt.Y = gdpBShldPt.Y
                    Locate(gdpBNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
            End Select

            ' This first pass sets the reference points. Point1 is where the edge meets the fin or
            ' facing depth, and Point2 is set only for the deep V.
            Select Case udtStyle.BNeckline

                Case 26, 40    'Deep V Neckline

                    ' For example, Cb 40, ButtonWidth 1.5 and BNeckDepth 10 put Point2 at
                    ' CbNeckPt.X + 12 and Y = 40 - 0.5 - 2.5 - 5 = 32.
                    Point2.X = CbNeckPt.X + (udtSetting.BNeckDepth + 2)
                    Point2.Y = udtMeas.Cb - (0.5) - (udtSetting.ButtonWidth + 1) - (udtSetting.BNeckDepth / 2)


                Case 27, 39, 43    'Y Shape Neckline

                    ' These necklines measure from the center back waist point instead of the neck
                    ' point for the rest of this call.
                    CbNeckPt.X = gdpCbWaistPt.X
                    CbNeckPt.Y = gdpCbWaistPt.Y

                    Point1.X = BShoulderPt.X
                    Point1.Y = CbNeckPt.Y - udtSetting.FacingWidth

                Case 7, 14, 22, 23, 24, 25, 28, 29, 30, 32, 35, 36, 37, 38, 44, 45  'Horizontal wide neckline base of neck

                    CbNeckPt.X = gdpCbWaistPt.X
                    CbNeckPt.Y = gdpCbWaistPt.Y
                    Point1.X = BShoulderPt.X
                    Point1.Y = BackFinLength

                ' Back closures outside 0, 1, 2, 16, 3, 4 and 20 leave Point1 as constructed.
                Case Else  'HIP FINS 3,4

                    Select Case udtStyle.BClosure

                        Case 0, 1, 2, 16
                            Point1.X = CbNeckPt.X + udtSetting.FacingWidth
                            Point1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        ' Closures 3, 4 and 20 drop Point1 to the fin line instead of one
                        ' FacingWidth below the neck.
                        Case 3, 4, 20

                            Point1.X = CbNeckPt.X + udtSetting.FacingWidth
                            Point1.Y = BackFinLength

                    End Select

            End Select

            ' This second pass draws the edge. Cases are tried in order, so neckline 38 matches
            ' the Chest Flare branch before the wider list that also names it.
            Select Case udtStyle.BNeckline

                Case 13 'Square Neck

                    ' Square neck runs a line from the shoulder to a point 1 unit inward at
                    ' Point1's height, then across.
                    dpP0.X = gdpBShldPt.X - 1
                    dpP0.Y = Point1.Y
                    AddLineBP(gdpBShldPt, dpP0)

                    Select Case udtStyle.BClosure
                        Case 3, 20
                            ' For example, with body width 24 and FacingWidth 7, closures 3 and 20
                            ' stop at X = -16 instead of running out to -24.
                            dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth - 1)
                            dpP1.Y = Point1.Y
                        Case Else

                            dpP1.X = -gdBodyWidth
                            dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth

                    End Select

                    AddLineBP(dpP0, dpP1)

                Case 16  'Queen Anne

                    ' Queen Anne drops straight down from the armscye intersection to Point1's
                    ' height, then runs across.
                    dpP0.X = gdpBArmscyeInt.X
                    dpP0.Y = Point1.Y

                    AddLineBP(gdpBArmscyeInt, dpP0)

                    Select Case udtStyle.BClosure
                        Case 3, 20

                            dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth - 1)
                            dpP1.Y = Point1.Y

                        Case Else

                            dpP1.X = -gdBodyWidth
                            dpP1.Y = Point1.Y


                    End Select

                    AddLineBP(dpP0, dpP1)


                Case 26, 40    'Deep V Neckline

                    dpP0.X = Point2.X
                    dpP0.Y = Point2.Y + 0.25

                    ' The deep V edge is an arc through the shoulder point, a point 0.25 above
                    ' Point2, and Point2.
                    AddArcBP(BShoulderPt, dpP0, Point2)


                Case 46  'Pirate

                    ' Pirate runs a straight line from the shoulder to 1 unit left of the side
                    ' waist, at center back waist height.
                    dpP1.X = gdpBSideWaist.X - 1
                    dpP1.Y = gdpCbWaistPt.Y
                    AddLineBP(BShoulderPt, dpP1)

                Case 4 'Back Hip Fin

                    dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                    ' This branch uses the global neck point's Y, not CbNeckPt.Y, and drops a
                    ' further 0.5 below the facing depth.
                    dpP0.Y = gdpBNeckPt.Y - (0.5) - udtSetting.FacingWidth

                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y

                    AddArcBP(dpP0, dpP1, BShoulderPt)


                Case 10, 11

                    'Front Bias Cut Back Princess

                    dpP1.X = -gdBodyWidth + udtSetting.FacingWidth
                    dpP1.Y = Point1.Y
                    AddLineBP(BShoulderPt, dpP1)

                Case 38 'Chest Flare

                    dpP0.X = BShoulderPt.X
                    dpP0.Y = Point1.Y
                    AddLineBP(dpP0, BShoulderPt)



                Case 2, 3, 5, 6, 18, 31, 33, 34, 41, 42 ' Back Waist Fin

                    ' Waist fin necklines draw a straight edge from one FacingWidth below the
                    ' neck, FacingWidth + 1 in from center back, up to the shoulder.
                    dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                    dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                    AddLineBP(dpP0, BShoulderPt)



                Case 7, 14, 22, 23, 24, 25, 27, 28, 29, 30, 32, 35, 36, 37, 39, 43, 44, 45 'Horizontal wide neckline base of neck

                    AddLineBP(Point1, BShoulderPt)

                Case 1, 17, 47

                    'Straight Boat, Sweetheart Neckline

                    Select Case udtStyle.BDarts

                        Case 4

                            'Back Sides Neckline
                            Locate(gdpCbNeck, gdpRightBackDt, udtSetting.FacingWidth, dpP0)

                            dpP1.X = dpP0.X + (0.5)
                            dpP1.Y = dpP0.Y - 0.1

                            AddArcBP(dpP0, dpP1, BShoulderPt)

                        Case Else

                            Select Case udtStyle.BClosure
                                ' Overlapping closures start the arc FacingWidth in from center
                                ' back, while the others start on the center back line. dpP1 sits
                                ' 0.25 to the right at the same height, to shape the arc.
                                Case 3, 4, 20
                                    dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                                    dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                    dpP1.X = dpP0.X + (0.25)
                                    dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth

                                Case Else
                                    dpP0.X = CbNeckPt.X
                                    dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                    dpP1.X = dpP0.X + (0.25)
                                    dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                            End Select
                            AddArcBP(dpP0, dpP1, BShoulderPt)

                    End Select


            End Select

            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
        End If
    End Sub
    ''' <summary>
    ''' Draws the lower and inner boundary of the facing along Point1's height. It reads the shared
    ''' BShoulderPt and BExtension, so it must follow DrawBackUpperOutsideEdge and GetExtensions.
    ''' </summary>
    Friend Sub DrawBackLowerOutsideEdge(CbNeckPt As Point2d, BackFinLength As Double)

        Dim Point1 As Point2d = New Point2d()
        Dim Point2 As Point2d = New Point2d()

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' Point1 lies on the center back line at the fin or facing depth, and Point2 repeats the
        ' deep V corner from the upper edge step.
        Select Case udtStyle.BNeckline

            Case 26  'Deep V Neckline


                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y

                Point1.X = CbNeckPt.X
                Point1.Y = BackFinLength


                Point2.X = CbNeckPt.X + (udtSetting.BNeckDepth + 2)
                Point2.Y = udtMeas.Cb - (0.5) - (udtSetting.ButtonWidth + 1) - (udtSetting.BNeckDepth / 2)

            ' Neckline 40 lands here, and Point2 is still computed so that the deep V drawing
            ' below works for it.
            Case 27, 39, 40, 43    'Y Shape Neckline

                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y

                Point1.X = CbNeckPt.X

                Select Case udtStyle.BClosure
                    Case 0, 1, 2, 16

                        Point1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                    Case 3, 4, 20
                        Point1.Y = BackFinLength
                    ' Other closures leave Point1.Y as constructed.
                    Case Else
                End Select

                Point2.X = CbNeckPt.X + (udtSetting.BNeckDepth + 2)
                Point2.Y = udtMeas.Cb - (0.5) - (udtSetting.ButtonWidth + 1) - (udtSetting.BNeckDepth / 2)

            Case 45, 46

                Point1.X = CbNeckPt.X
                Point1.Y = BackFinLength


            Case 22, 23, 30 'Waist seam at waist reground

                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                Point1.X = CbNeckPt.X
                Point1.Y = BackFinLength

            Case 7, 14, 24, 25, 28, 29, 32, 35, 36, 37, 38, 44 'Waist seam at waist reground

                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                Point1.X = CbNeckPt.X
                Point1.Y = BackFinLength

            Case Else  'Hip Fins

                ' Back Closure Type
                Select Case udtStyle.BClosure

                    Case 0, 1, 2, 16
                        Point1.X = CbNeckPt.X
                        Point1.Y = CbNeckPt.Y - udtSetting.FacingWidth

                    Case 3, 4, 20
                        Point1.X = CbNeckPt.X
                        Point1.Y = BackFinLength

                End Select

        End Select


        ' Back Closure Type
        Select Case udtStyle.BClosure
            ' Closure 16 is not listed, so it falls to the Case Else branch below, even though it
            ' shared the 0, 1, 2 group when Point1 was chosen.
            Case 0, 1, 2
                ' Back Neckline Shape Type
                Select Case (udtStyle.BNeckline)
                '--------Type 1-----Front Hip Fin
                    Case 2, 3, 5, 6, 18, 31, 33, 34, 41, 42

                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP1.Y = Point1.Y
                        AddLineBP(Point1, dpP1)

                    Case 28

                        dpP0.X = BShoulderPt.X
                        dpP0.Y = Point1.Y
                        dpP1.X = CbNeckPt.X
                        dpP1.Y = Point1.Y
                        AddLineBP(dpP0, dpP1)


                    Case 46  'Pirate

                        ' Pirate drops from 1 unit left of the side waist down to Point1's height,
                        ' then closes back to center back.
                        dpP0.X = gdpBSideWaist.X - 1
                        dpP0.Y = gdpCbWaistPt.Y

                        dpP1.X = dpP0.X
                        dpP1.Y = Point1.Y

                        AddLineBP(dpP0, dpP1)
                        AddLineBP(Point1, dpP1)


                    Case 26, 40     'Deep V Neckline

                        ' The deep V drops straight from Point2 to Point1's height, then runs to
                        ' center back.
                        dpP0.X = Point2.X
                        dpP0.Y = Point1.Y

                        AddLineBP(Point2, dpP0)
                        AddLineBP(Point1, dpP0)


                    Case 7, 14, 22, 23, 24, 25, 27, 29, 30, 32, 35, 36, 37, 38, 39, 43, 44, 45  '--------Type 1-----Front Hip Fin

                        dpP1.X = BShoulderPt.X
                        dpP1.Y = Point1.Y

                        AddLineBP(Point1, dpP1)

                    Case 4, 10, 11  'Hip Front Fin


                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth
                        dpP1.Y = Point1.Y

                        AddLineBP(Point1, dpP1)


                End Select

            ' The remaining closures also draw the inner vertical edge, and carry the bottom line
            ' past center back by BExtension.
            Case Else

                Select Case (udtStyle.BNeckline)

                    Case 46  'Pirate

                        dpP0.X = gdpBSideWaist.X - 1
                        dpP0.Y = gdpCbWaistPt.Y

                        dpP1.X = gdpBSideWaist.X - 1
                        dpP1.Y = Point1.Y

                        AddLineBP(dpP0, dpP1)


                        dpP1.X = gdpBSideWaist.X - 1
                        dpP1.Y = Point1.Y

                        AddLineBP(Point1, dpP1)


                    Case 26, 40    'Deep V Neckline

                        dpP0.X = Point2.X
                        dpP0.Y = Point1.Y

                        AddLineBP(Point2, dpP0)
                        AddLineBP(Point1, dpP0)


                    Case 7, 14, 25, 27, 28, 29, 30, 32, 35, 36, 37  'Waist seam at waist reground

                        ' Arc Center Point
                        dpP0.X = BShoulderPt.X
                        dpP0.Y = Point1.Y
                        AddLineBP(dpP0, Point1)


                    Case 39, 43

                        dpP0.X = BShoulderPt.X
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = BShoulderPt.X
                        dpP1.Y = Point1.Y

                        AddLineBP(dpP0, dpP1)

                        dpP0.X = BShoulderPt.X
                        dpP0.Y = Point1.Y

                        AddLineBP(dpP0, Point1)


                    Case 1, 4, 10, 11, 17, 47
                        ' When this condition holds, nothing is drawn for these necklines.
                        If udtStyle.BClosure = 3 And udtStyle.HemShape = 7 Or udtStyle.HemShape = 10 Then
                        Else
                            dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                            dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth

                            dpP1.X = CbNeckPt.X + udtSetting.FacingWidth
                            dpP1.Y = Point1.Y

                            AddLineBP(dpP0, dpP1)

                            dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                            dpP0.Y = Point1.Y

                            dpP1.X = CbNeckPt.X - BExtension
                            dpP1.Y = Point1.Y
                            AddLineBP(dpP0, dpP1)
                        End If

                    Case Else

                        ' For example, CbNeckPt (0, 60), FacingWidth 7, BExtension 2 and Point1.Y
                        ' -5 give a vertical line from (8, 53) to (8, -5), then a bottom line from
                        ' (8, -5) to (-2, -5).
                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP1.Y = Point1.Y

                        AddLineBP(dpP0, dpP1)

                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP0.Y = Point1.Y

                        dpP1.X = CbNeckPt.X - BExtension
                        dpP1.Y = Point1.Y
                        AddLineBP(dpP0, dpP1)


                End Select

        End Select

        ' Restores the front facing layer and colour.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Picks the center back reference point and depth, dispatches to the routine for the back
    ''' closure type, then places the piece label.
    ''' </summary>
    Friend Sub DrawCenterBackFacing(BackFinLength As Double, BExtension As Double)

        ' These locals shadow the module CbNeckPt and BNeckPt, so the GetCbNeckPoint call here
        ' leaves the shared values alone.
        Dim CbNeckPt As Point2d = New Point2d()
        Dim BNeckPt As Point2d = New Point2d()
        Dim Point1 As Point2d = New Point2d()

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        GetCbNeckPoint(CbNeckPt)


        Select Case udtStyle.BNeckline
            ' Neckline 45 returns at once, with no closure outline and no label.
            Case 45
                Exit Sub
            ' These necklines anchor on the center back waist point and always end at the fin
            ' line, whatever the closure.
            Case 7, 14, 22, 23, 24, 25, 26, 28, 29, 30, 32, 35, 36, 37, 38, 44, 46
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                Point1.X = CbNeckPt.X
                Point1.Y = BackFinLength
            Case 27, 39, 40, 43 'V Shape and hook with Back Waist seam from CbNeck Point
                CbNeckPt.X = gdpCbWaistPt.X
                CbNeckPt.Y = gdpCbWaistPt.Y
                Select Case udtStyle.BClosure
                    Case 0, 1, 2, 16
                        Point1.X = CbNeckPt.X
                        Point1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                    Case 3, 4, 20
                        Point1.X = CbNeckPt.X
                        Point1.Y = BackFinLength
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 0, 1, 2, 16
                        Point1.X = CbNeckPt.X
                        Point1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                    Case 3, 4, 20
                        Point1.X = CbNeckPt.X
                        Point1.Y = BackFinLength
                End Select
        End Select
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ' A continuous facing lowers the depth by 6 more. For example, CbNeckPt.Y 60 and
        ' FacingWidth 7 give Point1.Y = 47.
        Select Case udtStyle.NeckFinish

            Case 2  'Continuous Neckline Facing

                'Basic Body with Neckline moved down by 6 cm
                Point1.Y = CbNeckPt.Y - udtSetting.FacingWidth - 6

        End Select

        Select Case udtStyle.BNeckline

            ' Wedding sweetheart draws a closure only for length codes 0 and 4; other lengths get
            ' the label alone.
            Case 44 'Wedding Sweetheart

                Select Case udtStyle.ULength
                    Case 0, 4
                        Select Case udtStyle.BClosure
                            Case 0

                                DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, Point1)


                            Case 1, 2, 16, 20

                                DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, Point1)

                            Case 4

                                DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, Point1)

                            Case 3

                                DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, Point1)
                        End Select
                End Select

            Case Else

                ' Closure codes not listed here draw no closure outline, but still get the label.
                Select Case udtStyle.BClosure
                    Case 0
                        DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, Point1)

                    Case 1, 2, 16, 20

                        DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, Point1)

                    Case 4

                        DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, Point1)

                    Case 3

                        DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, Point1)
                End Select
        End Select

        ' Sweetheart and trumpet place the label 1 above center back neck height. Others place it
        ' a quarter FacingWidth below, for example 2 below for FacingWidth 8.
        Select Case (udtStyle.BNeckline)
            Case 44 'Wedding Sweetheart
                dpP0.X = CbNeckPt.X + 1
                dpP0.Y = CbNeckPt.Y + 1
            Case 28 'Trumpet
                dpP0.X = BNeckPt.X + 0.25
                dpP0.Y = CbNeckPt.Y + 1
            Case Else
                dpP0.X = CbNeckPt.X + 1
                dpP0.Y = CbNeckPt.Y - (udtSetting.FacingWidth / 4)
        End Select

        gsPieceName = "Neck Facing Back"
        Call DrawText(dpP0, 139)


        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

    End Sub
End Module
