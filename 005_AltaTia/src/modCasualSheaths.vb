' Drafts a tie-front blouse as CAD outlines: the front on layer 100, the back on layer 104, a
' front facing on layer 129, and an outer edge for a front facing whose shape depends on the
' neckline style. TieBlouseFront draws the front and then calls TieBlouseBack, which draws the
' back and moves it clear of the front. TieBlouseFrontFacing redraws the front outline trimmed to
' the facing width. The subs pass points and measurements through module-level fields and globals,
' so a front routine must run before TieBlouseBack. Center front lies at X = 0, the body extends
' toward negative X, and the finished length sits two units below Y = 0.
Imports AltaTia.modGlobals
Imports AltaTia.modStructures

Module modCasualSheaths
    ''' <summary>
    ''' Working state shared by every sub here and never reset between calls; for example,
    ''' TieBlouseBack reads HemAllowance as the last front routine left it.
    ''' </summary>
    Dim FrontFinLength As Double, BackFinLength As Double
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Dim BNeckPt As Point2d
    Dim DartPt As Point2d
    Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d, ShoulderRight As Point2d
    Dim NeckPt As Point2d, ShoulderPt As Point2d
    Dim LArmMid As Point2d, UarmMid As Point2d, BArmDepth As Point2d
    Dim BXDiff As Double, BYDiff As Double
    Dim WaistDartAngle As Double
    Dim SideBottomLength As Double, SideTopLength As Double
    Dim SideWaistNew As Point2d
    Dim SideTop As Point2d, SideBottom As Point2d, SideDartCenter As Point2d, SideDartPt As Point2d
    Dim SideBustAngle As Double, SideDartAngle As Double
    Dim ArmShelf As Double, FChest As Double, BChest As Double, Depth As Double, Chest As Double
    Dim FSideWaist As Point2d
    Dim DartAngle As Double, DartPoint As Point2d, LegLength As Double
    Dim Int1 As Point2d, Int2 As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d
    Dim FinLength As Double, FWDart As Double, FWDart2 As Double, BWDart As Double, BWDart2 As Double
    Dim BWaistDart As Double, FWaist As Double, BWaist As Double, FHip As Double, BHip As Double
    Dim dAngle As Double
    Dim FArmDepth As Point2d, BustAdj As Double
    Dim HemAllowance As Double, BSideWaist As Point2d

    Friend Sub TieBlouseFront()
        Try

            ' Selects the front layer and color before any geometry is added, so the following
            ' lines, arcs and seams belong to piece 100.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Front
            FrontFinLength = -2

            ' Kept in a module field because TieBlouseBack later passes it to DrawNecklineBack
            ' without setting it itself.
            HemAllowance = udtSetting.SeamAll


            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' Armhole depth is 44% of Cb, measured down from Cf and lowered by Armdrop; e.g. Cb
            ' 16, Cf 15, Armdrop 1 gives Depth 7.04 and an arm-depth Y of 6.96.
            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = (udtMeas.Cf - Depth) - udtSetting.Armdrop

            'FNeckline
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            'ACTIVESHOULDER
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' When a shoulder length is set, the shoulder point is raised 0.25 and then relocated
            ' along the neck-to-shoulder line using that length, changing the slope.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)      'shoulder slope changes
            AddLineBP(NeckPt, ShoulderPt)
            ' The drawn front shoulder length is stored globally so TieBlouseBack can make the
            ' back shoulder the same length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' Armscye top sits halfway between the shoulder and arm depth, shifted by FChestLevel;
            ' e.g. shoulder Y 16 and arm depth 8 give 12 before the shift.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            ' Side seam length is measured to Y = 0 before FSideWaist is moved down to the finish
            ' line, so the stored length excludes the tie extension.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'START AT WAIST AND DRAW UP THE SIDE TO ARMHOLE
            FSideWaist.X = FArmDepth.X
            ' The drawn side seam runs from arm depth down to the finish line at FrontFinLength
            ' rather than to Y = 0.
            FSideWaist.Y = FrontFinLength
            AddLineBP(FArmDepth, FSideWaist)


            'FINISH
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -0.5
            dpP1.Y = FrontFinLength - 10
            dpP2.X = 0
            dpP2.Y = FrontFinLength - 15
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X
            dpP0.Y = FrontFinLength
            dpP1.X = FSideWaist.X + 1.5
            dpP1.Y = FrontFinLength - 2
            dpP2.X = FSideWaist.X + 3
            dpP2.Y = FrontFinLength - 6
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X + 3
            dpP0.Y = FrontFinLength - 6
            dpP1.X = FSideWaist.X + 4
            dpP1.Y = FrontFinLength - 10
            dpP2.X = 0
            dpP2.Y = FrontFinLength - 15
            AddArcBP(dpP0, dpP1, dpP2)

            ' Label is placed 2 right of the armscye top and 2 above Depth.
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' Seam allowances are only generated when a seam allowance is set; a zero setting
            ' leaves the bare outline.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)


            'DRAW BACK
            TieBlouseBack(gdFSideseamLength)

        Catch ex As Exception
            ' Errors from this sub and from TieBlouseBack, which has no handler of its own, are
            ' reported under this method's name.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the front measurements, then draws the facing outline using the same tie end as the
    ''' front, cut FacingWidth in from the shoulder and side.
    ''' </summary>
    Friend Sub TieBlouseFrontFacing()

        Try

            'Front
            FrontFinLength = -2

            HemAllowance = udtSetting.SeamAll

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = (udtMeas.Cf - Depth) - udtSetting.Armdrop

            ' The neckline facing edges are drawn before the layer is switched to 129, so they
            ' take whatever layer and color that routine sets.
            NoDartNecklineFacings()

            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)


            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The facing's shoulder end is the point FacingWidth along the shoulder line, measured
            ' from NeckPt.
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderPt)

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            ' FArmDepth is replaced by the point FacingWidth up the side seam from the finish
            ' line, so the facing's side edge is only FacingWidth long.
            Locate(FSideWaist, FArmDepth, udtSetting.FacingWidth, FArmDepth)
            AddLineBP(FArmDepth, FSideWaist)

            ' Horizontal inner edge from the shortened side point across to X = -FacingWidth,
            ' parallel to center front.
            dpP1.X = -udtSetting.FacingWidth
            dpP1.Y = FArmDepth.Y
            AddLineBP(FArmDepth, dpP1)

            ' Same tie-end arcs as the front, so the facing matches the front's lower edge
            ' exactly.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -0.5
            dpP1.Y = FrontFinLength - 10
            dpP2.X = 0
            dpP2.Y = FrontFinLength - 15
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X
            dpP0.Y = FrontFinLength
            dpP1.X = FSideWaist.X + 1.5
            dpP1.Y = FrontFinLength - 2
            dpP2.X = FSideWaist.X + 3
            dpP2.Y = FrontFinLength - 6
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X + 3
            dpP0.Y = FrontFinLength - 6
            dpP1.X = FSideWaist.X + 4
            dpP1.Y = FrontFinLength - 10
            dpP2.X = 0
            dpP2.Y = FrontFinLength - 15
            AddArcBP(dpP0, dpP1, dpP2)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)


        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the back mirrored to the left of the front, with center back at X = -gdBodyWidth, and
    ''' reuses the module's shared fields; exceptions propagate to the caller.
    ''' </summary>
    Friend Sub TieBlouseBack(ByVal gdFSideseamLength As Double)
        BackFinLength = -2

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cb * 0.44

        ' Side seam X is measured from center back; e.g. gdBodyWidth 20 and BChest 9 put the side
        ' at -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = (udtMeas.Cf - Depth) - udtSetting.Armdrop

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BackFinLength

        'BNECKLINE
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        'BSHOULDERLINE
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' When a shoulder length is set, this overwrites the global back shoulder point, dropping
        ' it 0.5 below the back neck point, before the shoulder is relocated.
        If udtSetting.ShoulderLength > 0 Then gdpBShldPt.Y = gdpBNeckPt.Y - 0.5
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' Back shoulder is made gdFShLth long, so TieBlouseFront must have set it first.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(BNeckPt, ShoulderPt)

        'BARMHOLE
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)

        AddLineBP(BArmDepth, BSideWaist)

        ' Back hem runs straight from center back to the side at the finish line.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        DrawHemline(dpP0, BSideWaist)

        ' Hem fold line sits HemWidth below the finish line and extends SeamAll past the side seam
        ' to cover its allowance.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.HemWidth
        dpP1.X = BSideWaist.X + udtSetting.SeamAll
        dpP1.Y = BackFinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)

        ' Short vertical line closes the hem allowance at the side-seam allowance edge.
        dpP0.X = BSideWaist.X + udtSetting.SeamAll
        dpP0.Y = BackFinLength
        dpP1.X = BSideWaist.X + udtSetting.SeamAll
        dpP1.Y = BackFinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'separate the pieces
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws only the outer edge of a front facing, from the shoulder point to center front at the
    ''' facing depth; its shape is chosen by neckline style and sometimes by closure.
    ''' </summary>
    Friend Sub DrawTieFacingOutsideEdge(ByVal FShldPt As Point2d)


        Dim FLine As Double
        Dim DartEdgeX As Double

        ' FLine is the neckline depth at center front; e.g. Cf 15 gives 16 for style 7, 11 for
        ' style 8, or 15 minus FNeckDepth for unlisted styles.
        Select Case udtStyle.FNeckline
            Case 7
                FLine = udtMeas.Cf + 1
            Case 4, 23
                FLine = udtMeas.Cf + 0.5
            Case 8
                FLine = udtMeas.Cf - 4
            Case 32
                FLine = udtMeas.Cf - 1

            Case Else
                FLine = udtMeas.Cf - udtSetting.FNeckDepth

        End Select


        ' Any neckline style not listed draws nothing, and style 1 draws nothing for closure
        ' values other than 0, 1, 2, 3 and 5.
        Select Case udtStyle.FNeckline
            Case 1
                Select Case udtStyle.UClosure
                    Case 1, 2
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = FShldPt.X
                        dpP1.Y = FShldPt.Y - 0.25
                        AddArcBP(FShldPt, dpP1, dpP0)

                    Case 3
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = FShldPt.X
                        dpP1.Y = FShldPt.Y - 0.25
                        ' Splits the curve at the point FacingWidth along it, drawing the shoulder
                        ' part here and a second arc from that point.
                        LocatePtArc(FShldPt, dpP1, dpP0, udtSetting.FacingWidth, P0)
                        AddArcBP(FShldPt, dpP1, P0)

                        dpP0.X = DartEdgeX
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = dpP0.X - 0.25
                        dpP1.Y = FLine - udtSetting.FacingWidth
                        AddArcBP(P0, dpP1, dpP0)

                    Case 0, 5
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = FShldPt.X
                        dpP1.Y = FShldPt.Y - 0.25
                        LocatePtArc(FShldPt, dpP1, dpP0, udtSetting.FacingWidth, P0)
                        AddArcBP(FShldPt, dpP1, P0)

                        dpP0.X = DartEdgeX
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = dpP0.X - 0.25
                        dpP1.Y = FLine - udtSetting.FacingWidth
                        AddArcBP(P0, dpP1, dpP0)

                End Select

            ' These styles get a single straight edge from the shoulder to FacingWidth below the
            ' neckline at X = -FacingWidth.
            Case 3, 11, 12, 16, 19, 28 'straight and rounded
                'outside edge
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FLine - udtSetting.FacingWidth
                AddLineBP(FShldPt, dpP1)

            Case 2, 27 'scoop
                Select Case udtStyle.UClosure
                    Case 1, 2
                        dpP0.X = 0
                        dpP0.Y = FLine

                        dpP1.X = -0.25
                        dpP1.Y = dpP0.Y

                        dpP2.X = gdpFNeckPt.X + 0.6875
                        dpP2.Y = FLine + 1.8125

                        ' The point 0.25 along the scoop curve is tried in one direction; if it
                        ' lands above the start point, the opposite direction is used so it falls
                        ' below.
                        LocatePtArc(dpP2, dpP1, dpP0, 0.25, P2)
                        If P2.Y > dpP2.Y Then LocatePtArc(dpP2, dpP1, dpP0, -0.25, P2)

                        ' The point is moved 0.25 off the curve at angle -gdRAngle and then set
                        ' FacingWidth from dpP2, giving the facing's inner turning point.
                        LinePt(dpP2, P2, 0.25, -gdRAngle, P2)
                        Locate(dpP2, P2, udtSetting.FacingWidth, P2)

                        AddLineBP(P2, FShldPt)

                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = P2.X + 0.05
                        dpP1.Y = P2.Y - 0.25
                        AddArcBP(P2, dpP1, dpP0)

                    Case 3
                        dpP0.X = 0
                        dpP0.Y = FLine
                        dpP1.X = -0.25
                        dpP1.Y = dpP0.Y

                        dpP2.X = gdpFNeckPt.X + 0.6875
                        dpP2.Y = FLine + 1.8125
                        LocatePtArc(dpP2, dpP1, dpP0, 0.25, P2)
                        If P2.Y > dpP2.Y Then LocatePtArc(dpP2, dpP1, dpP0, -0.25, P2)

                        LinePt(dpP2, P2, 0.25, -gdRAngle, P2)
                        Locate(dpP2, P2, udtSetting.FacingWidth, P2)

                        AddLineBP(P2, FShldPt)

                        dpP0.X = DartEdgeX
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = dpP0.X - 0.25
                        dpP1.Y = FLine - udtSetting.FacingWidth
                        AddArcBP(P2, dpP1, dpP0)

                    Case 0, 5
                        dpP0.X = 0
                        dpP0.Y = FLine
                        dpP1.X = -0.25
                        dpP1.Y = dpP0.Y

                        dpP2.X = gdpFNeckPt.X + 0.6875
                        dpP2.Y = FLine + 1.8125
                        LocatePtArc(dpP2, dpP1, dpP0, 0.25, P2)
                        If P2.Y > dpP2.Y Then LocatePtArc(dpP2, dpP1, dpP0, -0.25, P2)

                        LinePt(dpP2, P2, 0.25, -gdRAngle, P2)
                        Locate(dpP2, P2, udtSetting.FacingWidth, P2)

                        AddLineBP(P2, FShldPt)

                        dpP0.X = DartEdgeX
                        dpP0.Y = FLine - udtSetting.FacingWidth
                        dpP1.X = dpP0.X - 0.25
                        dpP1.Y = FLine - udtSetting.FacingWidth
                        AddArcBP(P2, dpP1, dpP0)

                End Select

            ' Square necklines get an L-shaped edge: a horizontal line at facing depth and a
            ' vertical line straight up to the shoulder point.
            Case 6, 26 'square
                'edge
                dpP0.X = FShldPt.X
                dpP0.Y = FLine - udtSetting.FacingWidth

                dpP1.X = 0 - udtSetting.FacingWidth
                dpP1.Y = FLine - udtSetting.FacingWidth

                AddLineBP(dpP0, dpP1)

                dpP0.X = FShldPt.X
                dpP0.Y = FLine - udtSetting.FacingWidth

                dpP1.X = FShldPt.X
                dpP1.Y = FShldPt.Y

                AddLineBP(dpP0, dpP1)


            ' A fixed point 0.5 right of the neck and 1 above FLine, shifted in by FacingWidth,
            ' joins the shoulder before curving to center front.
            Case 5
                P0.X = gdpFNeckPt.X + 0.5 - udtSetting.FacingWidth
                P0.Y = FLine + 1
                AddLineBP(P0, FShldPt)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FLine - udtSetting.FacingWidth
                dpP1.X = P0.X + 0.05
                dpP1.Y = P0.Y - 0.25
                AddArcBP(P0, dpP1, dpP0)


            ' One arc from center front to the shoulder, with its control point 0.25 left of the
            ' lower end.
            Case 4, 17

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FLine - udtSetting.FacingWidth
                dpP1.X = dpP0.X - 0.25
                dpP1.Y = dpP0.Y
                AddArcBP(dpP0, dpP1, FShldPt)


            Case 7, 15


                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FLine - udtSetting.FacingWidth
                AddLineBP(FShldPt, dpP1)

            ' Vertical drop from the shoulder to facing depth, then a horizontal run to X =
            ' -FacingWidth.
            Case 9, 10, 18 'Queen Anne, Sabrina and slant
                dpP0.X = FShldPt.X
                dpP0.Y = FLine - udtSetting.FacingWidth
                AddLineBP(FShldPt, dpP0)
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = dpP0.Y
                AddLineBP(dpP0, dpP1)

        End Select


    End Sub


End Module
