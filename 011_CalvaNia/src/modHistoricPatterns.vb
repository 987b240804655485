''' <summary>
''' Rebuilds the pattern drawing in the shared CAD view from the current style selections, split
''' over four entry points that each handle their own set of style names. Each DrawPMB sub resets
''' the front and back body-side counters, hides and clears gActiveCAD, then branches on the text in
''' udtStyleText.UStyle to piece-drawing routines. Many branches then move pieces with
''' SeparatePieces, using the module-level point dpP0 as the offset. The first three subs go on to
''' add a godet, neckline facings, closure facings (DrawPMB03 only for its chemise styles and the
''' bliaut corset) and, when ShowSloper is set, a sloper. Every sub makes the drawing visible again
''' as its last step. Several branches overwrite fields of udtStyle, udtStyleText or global flags
''' before a drawing call, and those values stay set after the sub returns.
''' </summary>
Module modHistoricPatterns
    ''' <summary>
    ''' Offset passed to every SeparatePieces call in the module. Each call uses whatever X and Y
    ''' were assigned just before it. Where a branch reassigns only one coordinate, as in the 14th
    ''' Kirtle branch, the other carries over from the previous call. Because the field lives at
    ''' module level, it also keeps its last value between redraws.
    ''' </summary>
    Private dpP0 As Point2d = New Point2d
    ''' <summary>
    ''' Filled as the first output point of GetCurrentZoomBP. The branches here read only MaxZoom
    ''' after that call.
    ''' </summary>
    Private dpP1 As Point2d = New Point2d
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Second output point of GetCurrentZoomBP, read after the whole drawing has been selected and
    ''' zoomed. Its X places later pieces to the right of the existing ones. In the cotehardie
    ''' branch, MaxZoom.X = 40 gives an offset X of 45.
    ''' </summary>
    Private MaxZoom As Point2d = New Point2d

    ''' <summary>
    ''' A UStyle text not matched below draws no main pieces, but the sub still runs the closure,
    ''' godet, neckline and sloper steps after the Select. Those add-ons can therefore appear on a
    ''' drawing that has no body pieces.
    ''' </summary>
    Friend Sub DrawPMB01()
        'This sub redraws the pattern and gets called anytime drawing options have been altered.
        giFBodySide = 0
        ' Both side counters go back to zero on every redraw, so the piece routines called below
        ' start from the same state no matter what the previous redraw left behind.
        giBBodySide = 0
        ' The drawing stays hidden while ClearDrawing and every piece routine run, and is shown
        ' again only by the last statement of the sub.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing() 'erase previous drawing

        'Main Body
        Select Case udtStyleText.UStyle
            ' Each Case draws the front and back first, then any extra pieces. Calls add pieces in
            ' the order written, so each SeparatePieces call acts on a drawing that already holds
            ' every piece added above it in that branch.
            Case "Egyptian Sheath"
                Call EgyptianSheathFront()
                Call EgyptianSheathBack()
                Call RoundCollar()
                Call SquareGusset()
                ' Everything drawn so far is selected and zoomed, then its extent is read back
                ' into dpP1 and MaxZoom. This branch does not use MaxZoom for its offset. The
                ' offset comes from the collar width instead: CollarWidth = 3 gives X = 9, Y = 0.
                bReturnVal = gActiveCAD.SelectAll
                gActiveCAD.ZoomSelectedTool()
                Call GetCurrentZoomBP(dpP1, MaxZoom)
                dpP0.X = udtSetting.CollarWidth + 6
                dpP0.Y = 0
                Call SeparatePieces(116, dpP0)

            ' Roman Dalmatic and Romanesque Gown add the square gusset, as Egyptian Sheath does,
            ' but do no separation afterwards.
            Case "Roman Dalmatic"
                Call RomanDalmaticFront()
                Call RomanDalmaticBack()
                Call SquareGusset()

            Case "Romanesque Gown"
                Call RomanesqueGownFront()
                Call RomanesqueGownBack()
                Call SquareGusset()

            Case "Byzantine Stola"
                Call ByzantineStolaFront()
                Call ByzantineStolaBack()

            Case "11th Tunic"
                Call ElevenTunicFront()
                Call ElevenTunicBack()

            Case "11th Gown"
                Call ElevenGownFront()
                Call ElevenGownBack()
                ' The hem binding is chosen by comparing the sleeve style text, not a numeric
                ' code, so only the exact string "Sleeve 5" adds it.
                If udtStyleText.SleeveStyle = "Sleeve 5" Then Call SleeveHemBinding()

            Case "12th Early Gown"
                Call TwelveEarlyGownFront()
                Call TwelveEarlyGownBack()

            ' 12th Bliaut 1 has its own front and back routines. It is the only bliaut variant
            ' here that adds a separate skirt and a hip gather band.
            Case "12th Bliaut 1"
                Call TwelveMidBliautFront1()
                Call TwelveMidBliautBack1()
                Call HistoricBliautSkirt()
                Call HipBelt()
                Call ArmholeGatherBand()
                Call HipGatherBand()

            ' Uses the same front and back routines as 12th Bliaut 3. It differs from that style
            ' only by the hip girdle and hip belt added after the armhole band.
            Case "12th Bliaut 2"
                Call TwelveMidBliautFront3()
                Call TwelveMidBliautBack3()
                Call ArmholeGatherBand()
                Call HipGirdle()
                Call HipBelt()

            Case "12th Bliaut 3"
                Call TwelveMidBliautFront3()
                Call TwelveMidBliautBack3()
                Call ArmholeGatherBand()

            Case "12th Bliaut Corsage"
                Call CorsageFront()
                Call CorsageBack()

            Case "12th Late Gown"
                Call TwelveLateGownFront()
                Call TwelveLateGownBack()

            Case "13th Gown"
                Call ThirteenLateGownFront()
                Call ThirteenLateGownBack()

            Case "14th Cotehardie"
                Call CotehardieFront()
                Call CotehardieBack()
                Call LappetSleeve()
                Call FitchetsFacing()
                ' The extent is read after all four cotehardie pieces are drawn. The first offset
                ' sits 5 units past MaxZoom.X, so MaxZoom.X = 40 gives X = 45, Y = -5.
                bReturnVal = gActiveCAD.SelectAll
                gActiveCAD.ZoomSelectedTool()
                Call GetCurrentZoomBP(dpP1, MaxZoom)
                dpP0.X = MaxZoom.X + 5
                dpP0.Y = -5

                Call SeparatePieces(119, dpP0)
                ' The select, zoom and read sequence runs again because the first SeparatePieces
                ' call has changed the layout. MaxZoom is therefore re-read from the moved drawing
                ' before the second offset is worked out, and that offset uses a margin of 8
                ' instead of 5.
                bReturnVal = gActiveCAD.SelectAll
                gActiveCAD.ZoomSelectedTool()
                Call GetCurrentZoomBP(dpP1, MaxZoom)
                dpP0.X = MaxZoom.X + 8
                dpP0.Y = -5

                Call SeparatePieces(124, dpP0)

            ' Reuses the cotehardie front and back, and differs by its own sleeve and cuff pieces.
            ' Its offsets are fixed numbers rather than values read from the zoom extent.
            Case "14th Kirtle"
                Call CotehardieFront()
                Call CotehardieBack()
                Call HistoricKirtleSleeve()
                ' The cuff routine is picked by the numeric cuff code. A code not listed,
                ' including 0, adds no cuff piece.
                Select Case udtStyle.SleeveCuff 'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()

                    Case 3
                        Call StraightCuff()

                    Case 22
                        Call FoldBackCuff()

                    Case 1
                        Call BarrelCuff()

                    Case 11
                        Call StandOutCuff()

                    Case 16
                        Call RuffleCuff()

                    Case 5
                        Call FlounceCuff()

                End Select
                ' X is set once to 10 and kept for both separations. Only Y changes, to -12,
                ' before the second separation.
                dpP0.X = 10
                dpP0.Y = -5
                Call SeparatePieces(120, dpP0)
                ' The second separation is skipped for cuff code 0. It still runs for a positive
                ' code that matched none of the cuff Cases above.
                If udtStyle.SleeveCuff > 0 Then
                    dpP0.Y = -12
                    Call SeparatePieces(124, dpP0)
                End If

            Case "14th Side Lace Gown"
                Call FourteenSideLaceGownFront()
                Call FourteenSideLaceGownBack()
                Call SideLaceGownFacing()

            Case "14th Sideless Gown 1"
                Call FourteenSidelessGownFront()
                Call FourteenSidelessGownBack()

            ' Both sideless gown styles share FourteenSidelessGownBack; only the front routine
            ' differs.
            Case "14th Sideless Gown 2"
                Call FourteenLateSidelessGownFront()
                Call FourteenSidelessGownBack()

            Case "15th Houppelande"
                Call HouppelandeFront()
                Call HouppelandeBack()
                Call HouppelandeSleeve()
                If udtStyle.FNeckline = 1 Then Call ShirtCollar()
                bReturnVal = gActiveCAD.SelectAll
                gActiveCAD.ZoomSelectedTool()
                Call GetCurrentZoomBP(dpP1, MaxZoom)
                ' The first offset uses a fixed X of 5 and takes Y from udtMeas.Cf, so the extent
                ' read just above does not feed into it. The second read happens after this move,
                ' and it sets X to MaxZoom.X + 10 for the next separation.
                dpP0.X = 5
                dpP0.Y = udtMeas.Cf
                Call SeparatePieces(116, dpP0)

                bReturnVal = gActiveCAD.SelectAll
                gActiveCAD.ZoomSelectedTool()
                Call GetCurrentZoomBP(dpP1, MaxZoom)
                dpP0.X = MaxZoom.X + 10
                dpP0.Y = -15
                Call SeparatePieces(119, dpP0)

            Case "15th Gown"
                Call FifteenMidBodiceFront()
                Call FifteenMidBodiceBack()
                Call FifteenGownCollar()
                Call Plastron()
                Call HistoricCircleSkirtWithTrain()
                ' Each cuff code pairs a sleeve routine with a cuff routine and a horizontal
                ' offset built on udtMeas.FWidth. With FWidth = 8, code 1 gives X = 12 and code 3
                ' gives X = 36 with Y = 3. Code 16 ignores FWidth and uses X = -12.
                Select Case udtStyle.SleeveCuff  'Data in Table CuffStyleCodeTable
                    ' Codes 0 and 20 share the shaped-hem sleeve and call no separate cuff
                    ' routine.
                    Case 0, 20
                        Call HistoricFittedSleeveWithShapedHem()
                        dpP0.X = 38 + udtMeas.FWidth
                        dpP0.Y = 0
                        Call SeparatePieces(124, dpP0)
                    Case 21
                        Call FittedSleeve()
                        Call SleeveHemBinding()
                        dpP0.X = 32 + udtMeas.FWidth
                        dpP0.Y = 0
                        Call SeparatePieces(124, dpP0)

                    Case 1
                        Call FittedSleeve()
                        Call BarrelCuff()
                        dpP0.X = 4 + udtMeas.FWidth
                        dpP0.Y = 0
                        Call SeparatePieces(124, dpP0)

                    Case 3
                        Call FittedSleeve()
                        Call StraightCuff()
                        dpP0.X = 28 + udtMeas.FWidth
                        dpP0.Y = 3 'To get "extra edge"
                        Call SeparatePieces(124, dpP0)

                    Case 11
                        Call FittedSleeve()
                        Call StandOutCuff()
                        dpP0.X = 8 + udtMeas.FWidth
                        dpP0.Y = 5
                        Call SeparatePieces(124, dpP0)

                    Case 16
                        Call FittedSleeve()
                        Call RuffleCuff()
                        dpP0.X = -12
                        dpP0.Y = 0
                        Call SeparatePieces(124, dpP0)
                    Case 5
                        Call FittedSleeve()
                        Call FlounceCuff()
                        dpP0.X = 22 + udtMeas.FWidth
                        dpP0.Y = 5
                        Call SeparatePieces(124, dpP0)
                    Case 22
                        Call FittedSleeve()
                        Call FoldBackCuff()
                        dpP0.X = 22 + udtMeas.FWidth
                        dpP0.Y = 5
                        Call SeparatePieces(124, dpP0)
                    Case 2
                    Case 4
                    Case 17
                    Case 18
                    Case 19
                End Select

                ' These three separations run after the cuff block whatever the cuff code. With
                ' CollarWidth = 3 and FWidth = 8, their X offsets are 9, 23 and 31, all with Y =
                ' 0.
                dpP0.X = 6 + udtSetting.CollarWidth
                dpP0.Y = 0
                Call SeparatePieces(117, dpP0)


                dpP0.X = 20 + udtSetting.CollarWidth
                dpP0.Y = 0
                Call SeparatePieces(116, dpP0)

                dpP0.X = 20 + udtMeas.FWidth + udtSetting.CollarWidth
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)

            Case "15th Kirtle"

                Call FifteenKirtlePrincessFront()
                Call FifteenKirtlePrincessBack()
                ' Unlike the 15th Gown branch, the offsets here are fixed numbers that do not
                ' depend on FWidth.
                Select Case udtStyle.SleeveCuff  'Data in Table CuffStyleCodeTable
                    Case 0, 20
                        Call HistoricFittedSleeveWithShapedHem()
                        dpP0.X = 15
                        dpP0.Y = -15
                        Call SeparatePieces(124, dpP0)

                    ' Code 21 keeps the shaped-hem sleeve and adds a hem binding. For the same
                    ' code, the 15th Gown branch switches to FittedSleeve instead.
                    Case 21
                        Call HistoricFittedSleeveWithShapedHem()
                        Call SleeveHemBinding()
                        dpP0.X = 10
                        dpP0.Y = -12
                        Call SeparatePieces(124, dpP0)
                    Case 3
                        Call FittedSleeve()
                        Call StraightCuff()
                        dpP0.X = 10
                        dpP0.Y = -10
                        Call SeparatePieces(124, dpP0)
                    Case 22
                        Call FittedSleeve()
                        Call FoldBackCuff()
                        dpP0.X = 10
                        dpP0.Y = -10
                        Call SeparatePieces(124, dpP0)
                    Case 1
                        Call FittedSleeve()
                        Call BarrelCuff()
                        dpP0.X = 10
                        dpP0.Y = -10
                        Call SeparatePieces(124, dpP0)
                    Case 11
                        Call FittedSleeve()
                        Call StandOutCuff()
                        dpP0.X = 10
                        dpP0.Y = -10
                        Call SeparatePieces(124, dpP0)
                    Case 16
                        Call FittedSleeve()
                        Call RuffleCuff()
                        dpP0.X = 10
                        dpP0.Y = -13
                        Call SeparatePieces(124, dpP0)
                    Case 5
                        Call FittedSleeve()
                        Call FlounceCuff()
                        dpP0.X = 5
                        dpP0.Y = -13
                        Call SeparatePieces(124, dpP0)
                    Case 2
                    Case 4
                    Case 17
                    Case 18
                    Case 19
                End Select
                ' Runs after the cuff block for every cuff code, including codes that drew no
                ' sleeve.
                dpP0.X = 15
                dpP0.Y = -5
                Call SeparatePieces(119, dpP0)

            ' Draws FittedSleeve with no cuff choice, then applies the fixed offset 25, -15 once
            ' the sleeve is on the drawing.
            Case "15th Late Gown"
                Call FifteenLateGownFront()
                Call FifteenLateGownBack()
                Call FittedSleeve()
                dpP0.X = 25
                dpP0.Y = -15
                Call SeparatePieces(119, dpP0)

            Case "Kalasiris"
                Call KalasirisFront()

            ' Each mantle style draws a single piece routine. When the neck finish code is 3,
            ' Mantle 2 also gets the tie variant of the binding facing further down.
            Case "Mantle 1"
                Call ElevenMantle()

            Case "Mantle 2"
                Call TwelveMantle()

            Case "Cyclas"
                Call CyclasFront()
                Call CyclasBack()

            Case "Surcote 1"
                Call Surcote1Front()
                Call Surcote1Back()

            ' Surcote 2 adds a sleeve facing, which Surcote 1 does not; Surcote 1 draws only front
            ' and back.
            Case "Surcote 2"
                Call Surcote2Front()
                Call Surcote2Back()
                Call FourteenSurcoteSleeveFacing()

            Case "Pellison 1"
                Call Pellison1Front()
                Call Pellison1Back()

            Case "Pellison 2"
                Call Pellison2Front()
                Call Pellison2Back()

        End Select

        ' The lace closure facing is added when either closure code matches, unless the neck
        ' finish code is 1. DrawPMB02 applies the same closure test without the neck-finish
        ' condition.
        If udtStyle.BClosure = 16 Or udtStyle.UClosure = 17 Then
            If udtStyle.NeckFinish <> 1 Then
                Call LaceClosureFacing()
            End If
        End If
        ' BClosure cannot be 16 and 2 at once. The lace facing and the back gusset can therefore
        ' appear together only through UClosure = 17 combined with BClosure = 2.
        If udtStyle.BClosure = 2 Then Call CenterBackGusset()

        ' HemlineSweep code 4 adds a triangle godet for any style handled above, including an
        ' unmatched one.
        If udtStyle.HemlineSweep = 4 Then Call TriangleGodet()

        ' Neck finish codes 1 and 2 share the sheath neckline facings. Code 3 uses a binding
        ' facing, with the tie variant for Mantle 2 only. Any other code adds nothing.
        Select Case udtStyle.NeckFinish  'Data in Table NeckFinishTable
            Case 1, 2
                Call HistoricSheathNecklineFacings()
            Case 3
                Select Case udtStyleText.UStyle
                    Case "Mantle 2"
                        Call BindingFacingWithTies()
                    Case Else
                        Call BindingFacing()
                End Select

            Case Else
        End Select

        ' The sloper is added after all pattern pieces and facings, just before the drawing is
        ' shown again.
        If udtGlobal.ShowSloper = True Then Call GetSloperArmDrop()

        gActiveCAD.Visible = True 'display the drawing
    End Sub

    ''' <summary>
    ''' Follows the same reset, dispatch and add-on order as DrawPMB01 for the style names listed in
    ''' its Select. Its closure facing has no neck-finish condition, and its binding facing has no
    ''' per-style variant.
    ''' </summary>
    Friend Sub DrawPMB02()
        'This sub redraws the pattern and gets called anytime drawing options have been altered.
        giFBodySide = 0
        ' Counters are reset on every redraw, as in DrawPMB01, before any piece routine runs.
        giBBodySide = 0
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing() 'erase previous drawing

        'Main Body
        Select Case udtStyleText.UStyle
            ' The offsets in this branch are fixed, and each is applied after all four piece
            ' routines have drawn.
            Case "16th Early Gown"
                Call SixteenEarlyGownFront()
                Call SixteenEarlyGownBack()
                Call TwoPcHouppelandeSleeve()
                Call FalseSleeve1()
                dpP0.X = 25
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)
                dpP0.X = 25
                dpP0.Y = -5
                Call SeparatePieces(120, dpP0)
                dpP0.X = 45
                dpP0.Y = 10
                Call SeparatePieces(121, dpP0)

            Case "16th Empire Gown"
                Call SixteenEmpireBodiceFront()
                Call SixteenEmpireBodiceBack()
                ' The bodice and circle skirt are drawn for every sleeve code. Only the sleeve
                ' pieces and their separations change with udtStyle.SleeveStyle.
                Call HistoricCircleSkirtWithTrain()
                ' SleeveStyle is a numeric code here. Each code draws its own sleeve set followed
                ' by its own list of separations. A code outside 1 to 10 draws no sleeve, but
                ' still reaches the shared separation after this Select.
                Select Case udtStyle.SleeveStyle
                    Case 1
                        Call CutOutSleeve()
                        dpP0.X = 10
                        dpP0.Y = 0
                        Call SeparatePieces(119, dpP0)
                        dpP0.X = 10
                        dpP0.Y = -3
                        Call SeparatePieces(120, dpP0)
                        dpP0.X = 22
                        dpP0.Y = -3
                        Call SeparatePieces(129, dpP0)
                    ' Code 2 makes six separations, more than any other sleeve code here. Every
                    ' one of them runs after SixteenEarlySleeve2 has drawn all its pieces.
                    Case 2
                        Call SixteenEarlySleeve2()
                        dpP0.X = 9
                        dpP0.Y = 0
                        Call SeparatePieces(122, dpP0)
                        dpP0.X = 12
                        dpP0.Y = 0
                        Call SeparatePieces(119, dpP0)
                        dpP0.X = 15
                        dpP0.Y = 0
                        Call SeparatePieces(120, dpP0)
                        dpP0.X = 18
                        dpP0.Y = 0
                        Call SeparatePieces(123, dpP0)
                        dpP0.X = 13
                        dpP0.Y = -3
                        Call SeparatePieces(121, dpP0)
                        dpP0.X = 22
                        dpP0.Y = -3
                        Call SeparatePieces(129, dpP0)
                    Case 3
                        Call SixteenEarlySleeve3()
                        dpP0.X = 12
                        dpP0.Y = 0
                        Call SeparatePieces(120, dpP0)

                    Case 4
                        Call SixteenEarlySleeve4()
                        dpP0.X = 12
                        dpP0.Y = 0
                        Call SeparatePieces(119, dpP0)
                        dpP0.X = 12
                        dpP0.Y = -5
                        Call SeparatePieces(120, dpP0)

                    Case 5
                        Call SixteenEarlySleeve5()
                        dpP0.X = 15
                        dpP0.Y = 3
                        Call SeparatePieces(119, dpP0)
                        dpP0.X = 15
                        dpP0.Y = -4
                        Call SeparatePieces(121, dpP0)
                    Case 6
                        Call SixteenEarlySleeve6()
                        dpP0.X = 15
                        dpP0.Y = 0
                        Call SeparatePieces(120, dpP0)
                        dpP0.X = 15
                        dpP0.Y = -4
                        Call SeparatePieces(122, dpP0)
                        dpP0.X = 18
                        dpP0.Y = -4
                        Call SeparatePieces(123, dpP0)
                    Case 7
                        Call SixteenEarlySleeve7()
                        dpP0.X = 15
                        dpP0.Y = 0
                        Call SeparatePieces(120, dpP0)
                        dpP0.X = 15
                        dpP0.Y = 0
                        Call SeparatePieces(119, dpP0)
                    Case 8
                        Call HouppelandeSleeve()
                        dpP0.X = 25
                        dpP0.Y = 25
                        Call SeparatePieces(119, dpP0)
                    Case 9
                        Call TwoPcHouppelandeSleeve()
                        dpP0.X = 30
                        dpP0.Y = 30
                        Call SeparatePieces(119, dpP0)
                        dpP0.X = 30
                        dpP0.Y = 25
                        Call SeparatePieces(120, dpP0)
                    Case 10
                        ' Forces the sleeve seam to the flared setting in both the numeric and the
                        ' text field before FittedSleeve is called. The change is not undone, so
                        ' it stays in udtStyle and udtStyleText after this redraw.
                        udtStyle.SleeveSeam = 6
                        udtStyleText.SleeveSeam = "Flared"
                        Call FittedSleeve()
                        dpP0.X = 25
                        dpP0.Y = 0
                        Call SeparatePieces(119, dpP0)
                End Select

                ' Runs for every sleeve code, after the separations made by that code's own Case.
                dpP0.X = 28
                dpP0.Y = 0
                Call SeparatePieces(139, dpP0)

            ' Uses the same sleeve pieces and the same three offsets as 16th Early Gown, with a
            ' different bodice and a triangle skirt added after the false sleeve.
            Case "16th Mid Gown"
                Call SixteenMidBodiceFront()
                Call SixteenMidBodiceBack()
                Call TwoPcHouppelandeSleeve()
                Call FalseSleeve1()
                Call HistoricTriangleSkirt()
                dpP0.X = 25
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)
                dpP0.X = 25
                dpP0.Y = -5
                Call SeparatePieces(120, dpP0)
                dpP0.X = 45
                dpP0.Y = 10
                Call SeparatePieces(121, dpP0)

            ' All eight piece routines draw first. Five separations with fixed offsets follow,
            ' none of which depends on measurements.
            Case "16th Late Gown"
                Call SixteenKirtlePrincessBodiceFront()
                Call SixteenKirtlePrincessBodiceBack()
                Call FittedSleeve()
                Call HistoricGatheredCircleSkirt()
                Call RuffleCollar()
                Call RuffCollarBand()
                Call RuffleCuff()
                Call PaddedSleeveRoll()
                dpP0.X = 30
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)
                dpP0.X = 40
                dpP0.Y = 0
                Call SeparatePieces(121, dpP0)
                dpP0.X = 20
                dpP0.Y = -8
                Call SeparatePieces(124, dpP0)
                dpP0.X = 10
                dpP0.Y = 0
                Call SeparatePieces(116, dpP0)
                dpP0.X = 15
                dpP0.Y = 0
                Call SeparatePieces(117, dpP0)

            ' StandOutCuff is drawn here without reading the cuff code, so this style shows that
            ' cuff whatever code is set.
            Case "17th Early Gown 1"
                Call SeventeenEarlyGownFront()
                Call SeventeenEarlyGownBack()
                Call HistoricSplitPuffSleeve()
                Call HangingSleeve()
                Call StandOutCuff()
                Call HistoricGatheredUpperSkirt()
                Call HistoricGatheredCircleSkirt()
                Call TieWaistband()
                Call SixteenLateGownRuff()

                dpP0.X = 50
                dpP0.Y = -10
                Call SeparatePieces(116, dpP0)
                dpP0.X = 25
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)
                dpP0.X = 1
                dpP0.Y = -6
                Call SeparatePieces(124, dpP0)
                dpP0.X = 25
                dpP0.Y = 0
                Call SeparatePieces(120, dpP0)
                dpP0.X = 48
                dpP0.Y = 0
                Call SeparatePieces(121, dpP0)

            ' The cuff is drawn by code, then the skirt and waistband are added, so all of them
            ' are on the drawing before the first separation.
            Case "17th Early Gown 2"
                Call SeventeenMidGownFront()
                Call SeventeenMidGownBack()
                Call Stomacher()
                Call PointedCollar()
                Call PuffSleeve()
                ' Code 0, or any code not listed, adds no cuff. The later cuff separation is
                ' guarded by SleeveCuff > 0.
                Select Case udtStyle.SleeveCuff 'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()

                    Case 3
                        Call StraightCuff()

                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()

                    Case 11
                        Call StandOutCuff()

                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()

                End Select
                Call HistoricGatheredCircleSkirt()
                Call TieWaistband()

                dpP0.X = 37
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)
                dpP0.X = 12
                dpP0.Y = 0
                Call SeparatePieces(116, dpP0)

                If udtStyle.SleeveCuff > 0 Then
                    dpP0.X = 6
                    dpP0.Y = -6
                    Call SeparatePieces(124, dpP0)
                End If

            Case "17th Mid Gown"
                Call SeventeenLateGownFront()
                Call SeventeenLateGownBack()
                Call HistoricGatheredMantuaSleeve()
                ' Only three cuff codes draw a cuff here. The separation further down runs without
                ' checking the cuff code.
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                End Select
                Call HistoricLateSeventeenSkirt()

                dpP0.X = 18
                dpP0.Y = -5
                Call SeparatePieces(119, dpP0)

                dpP0.X = 5
                dpP0.Y = -12
                Call SeparatePieces(124, dpP0)
                dpP0.X = 10
                dpP0.Y = -20
                Call SeparatePieces(101, dpP0)

            ' Draws lining front and back and a triangle stomacher next to the outer pieces. Its
            ' cuff separation at 20, -12 is not guarded by the cuff code.
            Case "17th Mantua"
                Call SeventeenMantuaFront()
                Call SeventeenMantuaBack()
                Call MantuaBodiceLiningFront2()
                Call MantuaBodiceLiningBack()
                Call HistoricGatheredMantuaSleeve()
                Call HistoricStraightGatheredSkirt()
                Call PantWaistband()
                Call TriangleStomacher()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                End Select

                dpP0.X = 8
                dpP0.Y = 0
                Call SeparatePieces(101, dpP0)
                dpP0.X = 30
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)

                dpP0.X = 20
                dpP0.Y = -12
                Call SeparatePieces(124, dpP0)

            ' Accepts the same three cuff codes as the mantua, but separates in a different order
            ' with its own offsets.
            Case "18th Early Gown"
                Call EighteenEarlyGownFront()
                Call EighteenEarlyGownBack()
                Call EighteenEarlyGownLiningFront()
                Call EighteenEarlyGownLiningBack()
                Call TriangleStomacher()
                Call HistoricGatheredMantuaSleeve()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                End Select

                dpP0.X = 8
                dpP0.Y = 0
                Call SeparatePieces(101, dpP0)

                dpP0.X = 25
                dpP0.Y = -5
                Call SeparatePieces(119, dpP0)
                dpP0.X = 20
                dpP0.Y = -15
                Call SeparatePieces(124, dpP0)

            Case "18th Late Gown"
                Call EighteenLateGownFront()
                Call EighteenLateGownBack()
                Call EighteenLateGownLiningFront()
                ' The 18th Late Gown pairs its own lining front with the lining back routine of
                ' the early gown.
                Call EighteenEarlyGownLiningBack()
                Call FittedSleeve()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                    Case 11
                        Call StandOutCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                End Select
                Call HistoricStraightGatheredSkirt()
                Call PantWaistband()

                dpP0.X = 18
                dpP0.Y = -5
                Call SeparatePieces(119, dpP0)
                dpP0.X = 12
                dpP0.Y = -12
                Call SeparatePieces(124, dpP0)

            Case "18th Chemise Reine"
                Call ChemiseReine()

            Case "19th Early Gown"
                Call NineteenEarlyGownFront()
                Call NineteenEarlyGownBack()
                Call NineteenEarlyLiningFront()
                Call NineteenEarlyLiningBack()
                ' Sleeve choice and cuff choice are separate Selects, so any of the six sleeve
                ' codes can be followed by any listed cuff code. Only sleeve codes 2, 5 and 6
                ' separate their sleeve set inside this Select.
                Select Case udtStyle.SleeveStyle
                    Case 1
                        Call HistoricGatheredMantuaSleeve()
                    Case 2
                        Call HistoricSlitSleeve2()
                        dpP0.X = 38
                        dpP0.Y = -5
                        Call SeparatePieces(120, dpP0)
                    Case 3
                        Call HistoricShirredSleeve()
                    Case 4
                        Call HistoricFittedSleeveWithShapedHem()
                    Case 5
                        Call JulietSleeve()
                        dpP0.X = 35
                        dpP0.Y = -2
                        Call SeparatePieces(120, dpP0)
                    Case 6
                        Call FittedSleeve()
                        Call RuffleSleeve()
                        dpP0.X = 15
                        ' The vertical offset follows the sleeve length: SleeveLength = 24 gives Y
                        ' = 29.
                        dpP0.Y = udtSetting.SleeveLength + 5
                        Call SeparatePieces(120, dpP0)
                End Select

                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                    Case 11
                        Call StandOutCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                End Select

                ' The flag is set to 5 only for the skirt call and put back to 1 straight after.
                ' EmpireBelt and every later routine therefore see 1.
                giComponentFlag = 5 'Flag for late 19th Skirt
                Call NineteenEarlySkirt()
                giComponentFlag = 1 'Reset Flag to Normal Skirt
                Call EmpireBelt()

                dpP0.X = 35
                dpP0.Y = -5
                Call SeparatePieces(119, dpP0)

                ' Unlike the 19th Mid Gown branches, this cuff offset has no SleeveCuff > 0 guard.
                ' Code 0 falls to Case Else and still separates with X = 20, Y = -17.
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 1
                        dpP0.X = -5
                        dpP0.Y = -17
                        Call SeparatePieces(124, dpP0)
                    Case 16
                        dpP0.X = -35
                        dpP0.Y = -17
                        Call SeparatePieces(124, dpP0)
                    Case 3
                        dpP0.X = 30
                        dpP0.Y = -17
                        Call SeparatePieces(124, dpP0)
                    Case Else
                        dpP0.X = 20
                        dpP0.Y = -17
                        Call SeparatePieces(124, dpP0)
                End Select

                dpP0.X = 15
                dpP0.Y = -5
                Call SeparatePieces(116, dpP0)

            Case "19th Mid Gown 1"
                Call NineteenMidGownBodiceFront1()
                Call NineteenMidGownBodiceBack1()
                Call HistoricLegOMuttonSleeve()
                ' The collar is chosen by the collar text. A text not listed draws no collar and
                ' skips that collar's separation.
                Select Case udtStyleText.CollarStyle
                    Case "Scalloped"
                        Call ScallopedCollar()
                        dpP0.X = 10
                        dpP0.Y = 5
                        Call SeparatePieces(117, dpP0)
                    Case "Pelerine"
                        Call PelerineCollar()
                        dpP0.X = 27
                        dpP0.Y = -10
                        Call SeparatePieces(117, dpP0)
                    Case "Flat"
                        Call FlatCollar()
                        dpP0.X = 22
                        dpP0.Y = -5
                        Call SeparatePieces(116, dpP0)
                End Select
                Call HistoricStraightGatheredSkirt()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                    Case 11
                        Call StandOutCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                End Select

                dpP0.X = 50
                dpP0.Y = -5
                Call SeparatePieces(119, dpP0)

                ' The inner Case only sets dpP0. The single SeparatePieces call after it uses
                ' whichever pair was chosen, so code 3 gives X = 40, Y = -15 and an unlisted
                ' positive code gives 30, -12.
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                        Case 1
                            dpP0.X = 10
                            dpP0.Y = -15
                        Case 3
                            dpP0.X = 40
                            dpP0.Y = -15
                        Case 16
                            dpP0.X = -25
                            dpP0.Y = -15
                        Case Else
                            dpP0.X = 30
                            dpP0.Y = -12
                    End Select
                    Call SeparatePieces(124, dpP0)
                End If

            ' For the same codes, collar and cuff offsets differ from 19th Mid Gown 1. Cuff code
            ' 1, for example, goes to -15, -15 here against 10, -15 there.
            Case "19th Mid Gown 2"
                Call NineteenMidGownBodiceFront2()
                Call NineteenMidGownBodiceBack2()
                Call FittedSleeve()
                Select Case udtStyleText.CollarStyle
                    Case "Peter Pan"
                        Call PeterPanCollar()
                        dpP0.X = 10
                        dpP0.Y = 0
                        Call SeparatePieces(116, dpP0)
                    Case "Ruffle"
                        Call RuffleCollar()
                        dpP0.X = 10
                        dpP0.Y = -10
                        Call SeparatePieces(116, dpP0)
                    Case "Stand"
                        Call MandarinCollar()
                        dpP0.X = 6
                        dpP0.Y = 5
                        Call SeparatePieces(117, dpP0)
                End Select
                Call HistoricStraightGatheredSkirt()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                    Case 11
                        Call StandOutCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                End Select

                dpP0.X = 25
                dpP0.Y = -5
                Call SeparatePieces(119, dpP0)

                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                        Case 1
                            dpP0.X = -15
                            dpP0.Y = -15
                        Case 3
                            dpP0.X = 20
                            dpP0.Y = -15
                        Case 16
                            dpP0.X = -40
                            dpP0.Y = -15
                        Case Else
                            dpP0.X = 5
                            dpP0.Y = -12
                    End Select
                    Call SeparatePieces(124, dpP0)
                End If

            Case "19th Late Gown"
                ' Before the bodice is drawn, the component flag is 1 and both waist style codes
                ' are set to 3. These assignments stay in udtStyle until the skirt step below
                ' replaces the waist codes.
                giComponentFlag = 1 'Normal Bodice when part of LateNineteenGown
                udtStyle.FWaistStyle = 3
                udtStyle.BWaistStyle = 3
                Call NineteenLateGownBodiceFront()
                Call NineteenLateGownBodiceBack()
                Call HistoricJacketSleeve()
                Select Case udtStyleText.CollarStyle
                    Case "Stand"
                        Call MandarinCollar()
                        dpP0.X = 12
                        ' Y offsets in this branch scale with udtDefault.FinLength and are rounded
                        ' by CInt, which rounds halves to even. FinLength = 40 gives 70 - 20 = 50,
                        ' FinLength = 40.5 gives CInt(50.875) = 51, and FinLength = 30 gives
                        ' CInt(32.5) = 32.
                        dpP0.Y = CInt(udtDefault.FinLength * 1.75 - 20)
                        Call SeparatePieces(117, dpP0)
                    Case "Ruffle"
                        Call RuffleCollar()
                        dpP0.X = 12
                        dpP0.Y = CInt(udtDefault.FinLength * 1.75 - 20)
                        Call SeparatePieces(116, dpP0)
                    Case "Peter Pan"
                        Call PeterPanCollar()
                        dpP0.X = 15
                        dpP0.Y = CInt(udtDefault.FinLength * 1.75 - 8)
                        Call SeparatePieces(116, dpP0)
                End Select
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 22
                        Call FoldBackCuff()
                    Case 1
                        Call BarrelCuff()
                    Case 11
                        Call StandOutCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                End Select
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                        Case 1
                            dpP0.X = -10
                            dpP0.Y = CInt(udtDefault.FinLength * 1.75 - 8)
                        Case 3
                            dpP0.X = 20
                            dpP0.Y = CInt(udtDefault.FinLength * 1.75 - 8)
                        Case 16
                            dpP0.X = -50
                            dpP0.Y = CInt(udtDefault.FinLength * 1.75 - 8)
                        Case Else
                            dpP0.X = 15
                            dpP0.Y = CInt(udtDefault.FinLength * 1.75 - 8)
                    End Select
                    Call SeparatePieces(124, dpP0)
                End If
                ' The sleeve separations come after the cuff separation, and both sleeve offsets
                ' use Y = CInt(FinLength * 1.75) with no subtraction.
                dpP0.X = 28
                dpP0.Y = CInt(udtDefault.FinLength * 1.75)
                Call SeparatePieces(120, dpP0)
                dpP0.X = 26
                dpP0.Y = CInt(udtDefault.FinLength * 1.75)
                Call SeparatePieces(119, dpP0)

                ' For the skirt and overskirt, the flag becomes 5 and both waist codes become 1,
                ' replacing the bodice settings above. The flag is reset to 1 at the end of the
                ' branch, but the waist codes are left at 1.
                giComponentFlag = 5 'Late Nineteenth Century Skirt end Overskirt
                'Skirt
                udtStyle.FWaistStyle = 1
                udtStyle.BWaistStyle = 1
                Call HistoricNineteenLateSkirtFront()
                Call HistoricNineteenLateSkirtBack()
                'Overskirt
                Call HistoricNineteenLateOverskirtFront()
                Call HistoricNineteenLateOverSkirtBack()
                Call HistoricPantWaistband()
                giComponentFlag = 1

            ' Draws only skirt pieces and a waistband, with no bodice and no change to the
            ' component flag or waist codes.
            Case "19th Late Gown 2"
                'Skirt
                Call HistoricNineteenLateSkirtFront2()
                Call HistoricNineteenLateSkirtBack2()
                Call HistoricPantWaistband()

            Case "Cloak"
                Call GatheredCloak()

            ' The cuff Select here has no Case for code 22, so that code adds no cuff. The cuff
            ' separation below still runs for it because the code is positive.
            Case "Surcote 3"
                Call Surcote3Front()
                Call Surcote3Back()
                Call Surcote3LiningFront()
                Call MandarinCollar()
                Call HistoricKirtleSleeve()
                Call CapSleeve()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 1
                        Call BarrelCuff()
                    Case 11
                        Call StandOutCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                End Select

                ' The sleeve offset is copied into gdSleeveSloperXOffset right after it is used,
                ' while the stored Y offset is 0 rather than the -25 applied here. Reassigning
                ' dpP0 further down does not change the stored value.
                dpP0.X = 25
                dpP0.Y = -25
                Call SeparatePieces(120, dpP0)

                'Save to common
                gdSleeveSloperXOffset = dpP0.X
                gdSleeveSloperYOffset = 0

                dpP0.X = 25
                dpP0.Y = -10
                Call SeparatePieces(119, dpP0)

                dpP0.X = 5
                dpP0.Y = 0
                Call SeparatePieces(117, dpP0)
                If udtStyle.SleeveCuff > 0 Then
                    dpP0.X = 20
                    dpP0.Y = -27
                    Call SeparatePieces(124, dpP0)
                End If
                ' Horizontal offsets here are negative multiples of gdBodyWidth. With gdBodyWidth
                ' = 5, the two separations use X = -20 and X = -25, the second one 5 units further
                ' left.
                dpP0.X = -(gdBodyWidth * 4)
                dpP0.Y = 0
                Call SeparatePieces(129, dpP0)
                dpP0.X = -(gdBodyWidth * 4 + 5)
                dpP0.Y = 0
                Call SeparatePieces(102, dpP0)

            Case "Surcote 4"
                Call Surcote4Front()
                Call Surcote4Back()
                Call Surcote4LiningFront()
                Call SurcoteCollar()
                Call HistoricSurcoteSleeve()
                Call HistoricSleeveEpaulette()

                dpP0.X = 30
                dpP0.Y = -10
                Call SeparatePieces(119, dpP0)
                dpP0.X = 27
                dpP0.Y = -10
                Call SeparatePieces(120, dpP0)
                dpP0.X = 20
                dpP0.Y = -18
                Call SeparatePieces(121, dpP0)
                dpP0.X = 5
                dpP0.Y = 0
                Call SeparatePieces(116, dpP0)
                ' Uses the same body-width offsets as Surcote 3, after four fixed-offset
                ' separations.
                dpP0.X = -(gdBodyWidth * 4)
                dpP0.Y = 0
                Call SeparatePieces(129, dpP0)
                dpP0.X = -(gdBodyWidth * 4 + 5)
                dpP0.Y = 0
                Call SeparatePieces(102, dpP0)

        End Select

        If udtStyle.BClosure = 16 Or udtStyle.UClosure = 17 Then Call LaceClosureFacing()
        If udtStyle.BClosure = 2 Then Call CenterBackGusset()

        If udtStyle.HemlineSweep = 4 Then Call TriangleGodet()

        ' Code 3 uses the plain binding facing for every style in this sub.
        Select Case udtStyle.NeckFinish  'Data in Table NeckFinishTable
            Case 1, 2
                Call HistoricSheathNecklineFacings()
            Case 3
                Call BindingFacing()
            Case Else
        End Select

        If udtGlobal.ShowSloper = True Then Call GetSloperArmDrop()

        gActiveCAD.Visible = True 'display the drawing
    End Sub

    ''' <summary>
    ''' Handles the style names listed in its Select. It is the one sub of the four that zeroes dpP0
    ''' before drawing, and the one that limits closure facings to a named set of styles. In this
    ''' sub, the binding facing also gets its own separation.
    ''' </summary>
    Friend Sub DrawPMB03()
        'This sub redraws the pattern and gets called anytime drawing options have been altered.
        giFBodySide = 0
        giBBodySide = 0
        ' dpP0 starts at 0, 0 in this sub. The other subs keep the last offset from the previous
        ' redraw until a branch assigns a new one.
        dpP0.X = 0
        dpP0.Y = 0
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing() 'erase previous drawing

        'Main Body
        Select Case udtStyleText.UStyle
            Case "Classic Chemise"
                Call ClassicChemiseFront()
                Call ClassicChemiseBack()
                ' Sleeve codes 1 and 2 produce the same gathered square sleeve. Code 3 switches to
                ' a tapered sleeve with a straight hem. The hem-shape text is written before the
                ' sleeve routine is called and stays changed afterwards.
                Select Case udtStyle.SleeveStyle  'Data in table SleeveTypeTable
                    Case 1

                        udtStyleText.SleeveHemShape = "Gathered" 'Data in table HemLineTable
                        Call SquareSleeve()
                        Call SquareGusset()
                    Case 2
                        udtStyleText.SleeveHemShape = "Gathered" 'Data in table HemLineTable
                        Call SquareSleeve()
                        Call SquareGusset()
                    Case 3
                        udtStyleText.SleeveHemShape = "Straight" 'Data in table HemLineTable
                        Call HistoricTaperedSleeve()
                        Call SquareGusset()
                End Select

                Select Case udtStyle.SleeveCuff    'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 1
                        Call BarrelCuff()
                End Select

                ' The sleeve offset is half the bicep plus 7, and the cuff sits 4 units to the
                ' left of it and below the sleeve length. Bicep = 12 and SleeveLength = 22 give
                ' 13, 0 for the sleeve and 9, -30 for the cuff.
                dpP0.X = udtMeas.Bicep / 2 + 7
                dpP0.Y = 0
                Call SeparatePieces(119, dpP0)
                If udtStyle.SleeveCuff > 0 Then
                    dpP0.X = udtMeas.Bicep / 2 + 3
                    dpP0.Y = -(udtSetting.SleeveLength + 8)
                    Call SeparatePieces(124, dpP0)
                End If

            Case "Dolman Chemise"
                ' The hem shape is set to straight before the dolman front and back are drawn,
                ' whatever the cuff code.
                udtStyleText.SleeveHemShape = "Straight" 'Data in table HemLineTable
                Call DolmanChemiseFront()
                Call DolmanChemiseBack()
                Call SquareGusset()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()

                    Case 1
                        Call BarrelCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                    Case 2
                    Case 4
                End Select
                If udtStyle.SleeveCuff > 0 Then
                    ' The dolman, yoked and raglan chemises share the cuff offset 4, -7, applied
                    ' only for a positive cuff code.
                    dpP0.X = 4
                    dpP0.Y = -7
                    Call SeparatePieces(124, dpP0)
                End If

            Case "Yoked Chemise"
                udtStyleText.SleeveHemShape = "Gathered" 'Data in table HemLineTable
                Call YokedChemise()
                Call ShoulderGatherBand()
                Call NecklineGatherBand()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 1
                        Call BarrelCuff()
                End Select

                If udtStyle.SleeveCuff > 0 Then
                    dpP0.X = 4
                    dpP0.Y = -7
                    Call SeparatePieces(124, dpP0)
                End If

            Case "Raglan Chemise"
                udtStyleText.SleeveHemShape = "Gathered" 'Data in table HemLineTable
                Call RaglanChemise()
                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()

                    Case 3
                        Call StraightCuff()

                    Case 1
                        Call BarrelCuff()

                End Select

                If udtStyle.SleeveCuff > 0 Then
                    dpP0.X = 4
                    dpP0.Y = -7
                    Call SeparatePieces(124, dpP0)
                End If

            Case "SleevelessChemise"
                Call SleevelessChemiseFront()
                Call SleevelessChemiseBack()

            Case "Shift"
                ' The sleeve code decides whether a separate sleeve is drawn. Codes 1 and 2 add
                ' one, while 3 and 27 draw only front and back, with 3 rewritten to 27 in udtStyle
                ' before those calls.
                Select Case udtStyle.SleeveStyle 'Data from Table SleeveTypeTable
                    Case 1
                        Call ShiftFront()
                        Call ShiftBack()
                        udtStyleText.SleeveHemShape = "Gathered" 'data from table HemLineTable
                        Call SquareSleeve()
                    Case 2
                        Call ShiftFront()
                        Call ShiftBack()
                        udtStyleText.SleeveHemShape = "Straight" 'data from table HemLineTable
                        Call HistoricTaperedSleeve()
                    Case 3, 27
                        udtStyle.SleeveStyle = 27
                        Call ShiftFront()
                        Call ShiftBack()
                End Select

                Select Case udtStyle.SleeveCuff  'Data in table CuffStyleCodeTable
                    Case 21
                        Call SleeveHemBinding()
                    Case 3
                        Call StraightCuff()
                    Case 1
                        Call BarrelCuff()
                    Case 16
                        Call RuffleCuff()
                    Case 5
                        Call FlounceCuff()
                    Case 2
                    Case 4
                End Select
                ' The cuff offset X grows with FWidth: FWidth = 8 gives 20, -5.
                If udtStyle.SleeveCuff > 0 Then
                    dpP0.X = 12 + udtMeas.FWidth
                    dpP0.Y = -5
                    Call SeparatePieces(124, dpP0)
                End If
                ' This separation runs for every sleeve code. Its Y is half the sleeve length,
                ' negated, so SleeveLength = 24 gives Y = -12.
                dpP0.X = 13
                dpP0.Y = -(udtSetting.SleeveLength / 2)
                Call SeparatePieces(119, dpP0)

            Case "Chemisette"
                Call ChemisetteFront()
                Call ChemisetteBack()
                Select Case udtStyleText.CollarStyle  'Data in table CollarStyleTable
                    Case "Sewn On Stand"
                        Call MandarinCollar()
                    Case "Stand"
                        Call NehruCollar()
                    Case "Flat"
                        Call FlatCollar()
                    Case "Peter Pan"
                        Call PeterPanCollar()
                    Case "Scalloped"
                        ' CollarStyleLine is set to 3 only around the convertible collar call and
                        ' is then set to 1, not back to its earlier value, so any earlier setting
                        ' is lost.
                        udtStyle.CollarStyleLine = 3
                        Call ConvertibleCollar()
                        udtStyle.CollarStyleLine = 1
                    Case "Ruffle"
                        Call RuffleCollar()

                End Select

                ' The separation is keyed on the numeric collar code being positive, while the
                ' collar drawn above is picked by the text field. With CollarWidth = 3, the offset
                ' is 13, 5.
                If udtStyle.CollarStyle > 0 Then
                    dpP0.X = 10 + udtSetting.CollarWidth
                    dpP0.Y = 5
                    Call SeparatePieces(116, dpP0)
                End If

            Case "Partlet"
                Call PartletFront()
                Call PartletBack()
                Select Case udtStyleText.CollarStyle  'Data in table CollarStyleTable
                    Case "Sewn On Stand"
                        Call MandarinCollar()

                    Case "Stand"
                        Call NehruCollar()

                    Case "Flat"
                        Call FlatCollar()

                    Case "Peter Pan"
                        Call PeterPanCollar()

                    Case "Scalloped"
                        udtStyle.CollarStyleLine = 3 'Different seamline on convertible collar
                        Call ConvertibleCollar()
                        udtStyle.CollarStyleLine = 1

                    Case "Ruffle"
                        Call RuffleCollar()

                End Select

                ' Runs even when the collar text matched no Case above. The offset is 8 plus the
                ' collar width, with Y = 10.
                dpP0.X = 8 + udtSetting.CollarWidth
                dpP0.Y = 10
                Call SeparatePieces(116, dpP0)

            ' Calls the same front, back and collar routines, and uses the same offset, as the
            ' Partlet branch.
            Case "Sleeveless Partlet"
                Call PartletFront()
                Call PartletBack()
                Select Case udtStyleText.CollarStyle  'Data in table CollarStyleTable
                    Case "Sewn On Stand"
                        Call MandarinCollar()

                    Case "Stand"
                        Call NehruCollar()

                    Case "Flat"
                        Call FlatCollar()

                    Case "Peter Pan"
                        Call PeterPanCollar()

                    Case "Scalloped"
                        udtStyle.CollarStyleLine = 3 'Different seamline on convertible collar
                        Call ConvertibleCollar()
                        udtStyle.CollarStyleLine = 1

                    Case "Ruffle"
                        Call RuffleCollar()

                End Select

                dpP0.X = 8 + udtSetting.CollarWidth
                dpP0.Y = 10
                Call SeparatePieces(116, dpP0)

            Case "Gathered Partlet"
                Call GatheredPartletFront()
                Call GatheredPartletBack()
                Call BindingFacing()

                dpP0.X = 10
                dpP0.Y = 0
                Call SeparatePieces(129, dpP0)

            ' Each corset style draws a front and back pair with no separation step.
            Case "16th Early Corset 1"
                Call Corset1Front()
                Call Corset1Back()

            Case "16th Early Corset 2"
                Call Corset2Front()
                Call Corset2Back()

            Case "16th Late Corset"
                Call Corset3Front()
                Call Corset3Back()

            Case "17th Corset 1"
                Call Corset4Front()
                Call Corset4Back()

            Case "17th Corset 2"
                Call Corset5Front()
                Call Corset5Back()

            Case "18th Corset"
                Call Corset6Front()
                Call Corset6Back()

            Case "Bliaut Corset"
                Call BliautCorsetFront()
                Call BliautCorsetBack()

            Case "Renaissance Stay"
                ' Tab code 2 draws the tabbed stay on its own. Every other code draws the plain
                ' stay plus a separate tab facing.
                Select Case udtStyle.CorsetTabs
                    Case 2
                        Call TabbedRenaissanceStay()

                    Case Else
                        Call RenaissanceStay()

                        'Cutout Facing Pieces
                        gdFacingLength = 2.5
                        ' GeneralFacing receives only two flags, and the facing length, width and
                        ' piece name are assigned to globals just before it is called. The values
                        ' stay in those globals afterwards.
                        gdFacingWidth = 3
                        gsPieceName = "Corset Tab"
                        Call GeneralFacing(False, False)
                        dpP0.X = 3
                        dpP0.Y = 3
                        Call SeparatePieces(129, dpP0)
                End Select

            Case "Waist Cincher"
                Call WaistCincher()

            Case "Wheel Farthingale"
                Call HistoricFarthingaleSkirtWheel1()

            Case "Panier"
                Call HistoricPanier()

            Case "Pocket Hoop"
                Call HistoricPocketHoop()

            Case "Hoop Skirt"
                Call HistoricHoopSkirt2()

            Case "Crinoline"
                Call Crinoline()
                Call TieWaistband()

            Case "Dirndl"
                Call DirndlPetticoat()

            Case "Petticoat"
                Call GoredPetticoatSkirtFront()
                Call GoredPetticoatSkirtBack()
                Call PantWaistband()

            Case "Petticoat Bustle"
                Call HistoricDartedPetticoatFront()
                Call HistoricDartedPetticoatBack()
                Call PantWaistband()
                Call HistoricPetticoatBustle()

            Case "Ruffled Bustle"
                Call HistoricFrillBustle()
                Call PantWaistband()

            Case "Ruched Bustle"
                Call HistoricRuchedBustle()
                Call GeneralFacingHistoric(False)
                dpP0.X = 5
                ' The vertical offset is the negated finished skirt length, so SkirtFinLength = 30
                ' gives Y = -30.
                dpP0.Y = -udtSetting.SkirtFinLength
                Call SeparatePieces(129, dpP0)

            Case "Half Bustle"
                Call HistoricHalfBustle()
                Call HistoricPantWaistband()

            Case "Drawers"
                Call DrawersFront()
                Call PantWaistband()

            Case "Combination"
                Call CombinationFront()
                Call CombinationBack()
                Call HistoricJumpsuitSlacks()
                Call HistoricJumpsuitSlacksBack()
                Call CapSleeve()
                ' The rectangle is sized from the hip depth and half the waist (WaistCir = 28
                ' gives 14). The number 174 passed here is the same one given to the second
                ' SeparatePieces call below.
                Call RectangleTemplateFold(udtSetting.HipDepth, udtMeas.WaistCir / 2, "Panel", 174, colTrim1)

                dpP0.X = 15
                dpP0.Y = -15
                Call SeparatePieces(119, dpP0)
                dpP0.X = 10
                dpP0.Y = -15
                Call SeparatePieces(174, dpP0)

            Case "Triangle Stomacher"
                Call TriangleStomacher()

            Case "Square Stomacher"
                Call SquareStomacher()

            Case "Shaped Stomacher"
                Call ShapedStomacher()

            Case "Tabbed Stomacher"
                Call TabbedStomacher()

            Case "Arrow Stomacher"
                Call ArrowStomacher()

            Case "Butterfly Stomacher"
                Call ButterflyStomacher()

            Case "Pad 1"
                Call Pad1()

            Case "Pad 2"
                Call Pad2()

            Case "Pad 3"
                Call Pad3()

            Case "Pad 4"
                Call Pad4()

            Case "Pad 5"
                Call Pad5()

            Case "Pad 6"
                Call Pad6()

            Case "Roll Pad"
                Call HipRoll()

        End Select

        'Add facings or hems if needed
        Select Case udtStyleText.UStyle
            ' Closure facings and the back gusset are added only for these style names. Every
            ' other style in this sub skips them, whatever its closure codes.
            Case "Classic Chemise", "Dolman Chemise", "Yoked Chemise", "Raglan Chemise", "SleevelessChemise", "Shift", "Bliaut Corset"
                If udtStyle.BClosure = 16 Or udtStyle.UClosure = 17 Then Call LaceClosureFacing()
                If udtStyle.BClosure = 2 Then Call CenterBackGusset()
            Case Else
                'No Facings
        End Select

        If udtStyle.HemlineSweep = 4 Then Call TriangleGodet()

        Select Case udtStyle.NeckFinish  'Data in Table NeckFinishTable
            Case 1, 2
                Call HistoricSheathNecklineFacings()
            Case 3
                Call BindingFacing()

                ' Here the binding facing is followed by its own separation with X = 8, Y = 0,
                ' which DrawPMB01 and DrawPMB02 do not do.
                dpP0.X = 8
                dpP0.Y = 0
                Call SeparatePieces(129, dpP0)

            Case Else
        End Select

        If udtGlobal.ShowSloper = True Then
            Select Case udtStyleText.UStyle
                'Skirts
                Case "Panier", "SpanishFarthingale", "HoopSkirt2", "Hoop Skirt", "Ruffled Petticoat", "Petticoat Bustle", "DartedPetticoat", "DirndlPetticoat", "Dirndl", "Petticoat", "Wheel Farthingale"
                    Call SkirtSloperFront()
                Case Else
                    Call GetSloperArmDrop()
            End Select
        End If

        gActiveCAD.Visible = True 'display the drawing
    End Sub

    ''' <summary>
    ''' Draws the styles listed below with one routine per style. It runs none of the separation,
    ''' facing, godet or sloper steps that the other three subs add after their Select.
    ''' </summary>
    Friend Sub DrawPMB04()
        'This sub redraws the pattern and gets called anytime drawing options have been altered.
        giFBodySide = 0
        ' The counters are reset and the drawing is hidden and cleared exactly as in the other
        ' subs, even though no add-on step follows here.
        giBBodySide = 0
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing() 'erase previous drawing

        Dim Point As Point2d

        Point.X = 0
        Point.Y = 0 'Setup base point dp to generate pattern on screen

        'Main Body
        Select Case udtStyleText.UStyle
            Case "Coif 1"
                Call Coif1()

            Case "Coif 2"
                Call Coif2()

            Case "Coif 3"
                Call Coif3()

            Case "Coif 4"
                Call Coif4()

            Case "Coif 5"


            Case "Liripipe Hood"
                Call TailedHood()

            Case "Tailed Cap"
                Call TailedCap()

            Case "Fillet"
                Call Fillet()

            Case "Hennin"
                Call Hennin()

            Case "Templers"
                Call Templers()

            Case "Bucket Templers"
                Call BucketTemplers()

            Case "Snood 1"
                Call Snood1()

            Case "Snood 2"
                Call Snood2()
            Case "Barbette"
                Call Barbette()

            Case "Wimple"
                Call Wimple()

            ' Gorget calls the Wimple routine, so both style names produce the same pieces.
            Case "Gorget"
                '(To be included with Wimple)
                Call Wimple()
        End Select

        gActiveCAD.Visible = True 'display the drawing
    End Sub

End Module
