' Drafts the front and back neckline facing pieces for historic sheath patterns, the front on CAD
' layer 129 and the back on layer 139. HistoricSheathNecklineFacings is the only non-private
' routine. It fixes the facing width, fetches the neck points, and draws each piece's neckline,
' centre line or extension strip, shoulder segment and outer edges. It then moves both pieces
' aside and adds seams. The private routines share the module-level points, so call order matters:
' the shoulder routines set FShldPt and BShldPt before the upper edges read them, and CfHem and
' CbHem are rewritten by whichever routine runs last. The front centre lies at X = 0 with the
' facing toward negative X, the back centre at X = -gdBodyWidth, and the hem at negative Y.
Option Strict Off
Option Explicit On

Module modHistoricNecklineFacings

#Region "Member Variables"
    ''' <summary>
    ''' Scratch points overwritten by each routine. A value left by one routine carries no meaning
    ''' into the next, except that the separation step reuses dpP0.X for both pieces.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Inner ends of the facing shoulder segments, computed by the shoulder routines and used as
    ''' the start or end of the upper outside edges.
    ''' </summary>
    Dim FShldPt As Point2d
    Dim BShldPt As Point2d
    ''' <summary>
    ''' Filled by GetCfNeckPoint and GetCbNeckPoint and passed into routines whose parameters of the
    ''' same name shadow these fields.
    ''' </summary>
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    Dim BustAdj As Double
    ''' <summary>
    ''' Bottom of the centre front and centre back lines, set first by the centre facing routines
    ''' and then set again by the lower outside edge routines.
    ''' </summary>
    Dim CfHem As Point2d
    Dim CbHem As Point2d
#End Region

    ''' <summary>
    ''' Builds both facings in a fixed order, then separates them from the rest of the drawing and
    ''' adds seam allowances when SeamAll is positive.
    ''' </summary>
    Friend Sub HistoricSheathNecklineFacings()
        '***CALLED FROM: HISTORIC PATTERN GRADING AND DRAFTING DATA *****
        Dim FinLth As Integer
        Dim BFinLth As Integer
        Dim Complete As Boolean
        Dim ZmPt As Point2d

        ' BustAdj is filled here and used only as the first argument to DrawFrontNeckline.
        BustCupAdjustment(BustAdj)

        ' Negated because the hem lies below Y = 0; both pieces use the same value.
        FinLth = -udtSetting.FinLength

        BFinLth = -udtSetting.FinLength

        ' The facing is drafted 2 wide. DrawShoulderLine may lower this shared setting, and the
        ' lower value stays for every piece drawn after it.
        udtSetting.FacingWidth = 2

        GetCfNeckPoint(CfNeckPt)
        GetCbNeckPoint(CbNeckPt)

        CalcNeckline()
        DrawFrontNeckline(BustAdj, 0, FinLth, 129, colFacingFront)
        DrawCenterFrontFacing(CfNeckPt)
        ' Runs after DrawCenterFrontFacing, so the centre front always uses width 2 while later
        ' edges use any capped width. It must precede DrawUpperOutsideEdge, which reads FShldPt.
        DrawShoulderLine()

        DrawUpperOutsideEdge(CfNeckPt)
        ' Lower edges are drawn only for finishes 1 and 2. With finish 1, DrawLowerOutsideEdge
        ' draws something only for closures 1 and 17.
        If udtStyle.NeckFinish = 2 Then DrawLowerOutsideEdge(CfNeckPt)
        If udtStyle.NeckFinish = 1 Then DrawLowerOutsideEdge(CfNeckPt)

        DrawBackNeckline(BFinLth, 139, colFacingBack)
        DrawCenterBackFacing(CbNeckPt)

        DrawFacingBackShoulderLine()
        DrawBackUpperOutsideEdge(CbNeckPt)
        ' The back lower edge is drawn for finish 2, or for finish 1 with back closure 3 or 16,
        ' the closures whose facing runs to the hem plus train.
        If udtStyle.NeckFinish = 1 And (udtStyle.BClosure = 3 Or udtStyle.BClosure = 16) Then DrawBackLowerOutsideEdge(CbNeckPt)
        If udtStyle.NeckFinish = 2 Then DrawBackLowerOutsideEdge(CbNeckPt)

        ' Zooming to everything lets GetCurrentZoomBP report a view corner in ZmPt, from which the
        ' pieces are offset.
        Complete = gActiveCAD.SelectAll()
        gActiveCAD.ZoomSelectedTool()
        GetCurrentZoomBP(dpP1, ZmPt)

        ' For example, with ZmPt.X = 40 both pieces move with X 65 in the Else case or 50 for
        ' "19th Mid Gown 2". "12th Bliaut 1" uses fixed offsets of 30 and 35.
        Select Case udtStyleText.UStyle
            Case "12th Bliaut 1"
                dpP0.X = 30
                dpP0.Y = 0
                SeparatePieces(129, dpP0)
                dpP0.X = 35
                dpP0.Y = 0
                SeparatePieces(139, dpP0)
            Case "19th Mid Gown 2"
                dpP0.X = ZmPt.X + 10
                dpP0.Y = 0
                SeparatePieces(129, dpP0)
                dpP0.Y = 0
                SeparatePieces(139, dpP0)
            Case Else
                dpP0.X = ZmPt.X + 25
                dpP0.Y = 0
                SeparatePieces(129, dpP0)
                dpP0.Y = 0
                SeparatePieces(139, dpP0)
        End Select


        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)

    End Sub 'HistoricSheathNecklineFacings

    ''' <summary>
    ''' Draws the front facing's shoulder segment from the neck point toward the shoulder, with its
    ''' length taken from the facing width.
    ''' </summary>
    Private Sub DrawShoulderLine()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' Caps the shared facing width at the front shoulder length, for example 1.5 when gdFShLth
        ' is 1.5. The cap persists for the back shoulder and all later edges.
        If (gdFShLth < udtSetting.FacingWidth) Then
            udtSetting.FacingWidth = gdFShLth
        End If

        Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, FShldPt)
        AddLineBP(gdpFNeckPt, FShldPt)

    End Sub 'DrawShoulderLine

    ''' <summary>
    ''' Uses the width as it stands after the front cap; no cap against a back shoulder length is
    ''' applied here.
    ''' </summary>
    Private Sub DrawFacingBackShoulderLine()

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        Locate(gdpBNeckPt, gdpBShldPt, udtSetting.FacingWidth, BShldPt)

        AddLineBP(gdpBNeckPt, BShldPt)

    End Sub 'DrawFacingBackShoulderLine

    ''' <summary>
    ''' Draws the lower boundary of the front facing band, from FShldPt toward centre front at
    ''' FacingWidth below CfNeckPt.Y. The shape depends on FNeckline, and necklines not listed get
    ''' no edge.
    ''' </summary>
    Private Sub DrawUpperOutsideEdge(ByVal CfNeckPt As Point2d)
        '***CALLED FROM: DRAWHISTORICSHEATHNECKLINEFACINGS***/
        Dim tPt As Point2d

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        Select Case udtStyle.FNeckline
            Case 37, 1 'gathered, shirring top
                Select Case udtStyle.NeckFinish

                    ' Finish 2 ends the curve at X = -FacingWidth, where DrawLowerOutsideEdge
                    ' starts its vertical edge, and marks the line across the band. When SeamAll
                    ' is positive, a second marking is drawn SeamAll lower.
                    Case 2
                        'added left curve - was just a straight line before
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = dpP0.X - 0.25
                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        AddArcBP(FShldPt, dpP1, dpP0)
                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        DrawMarkings(dpP0, dpP1)
                        If (udtSetting.SeamAll > 0) Then
                            dpP0.X = 0
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                            DrawMarkings(dpP0, dpP1)
                        End If

                    Case Else
                        Select Case udtStyle.UClosure

                            ' Closures 1 and 17 stop at X = -FacingWidth so the edge meets the
                            ' vertical line DrawLowerOutsideEdge runs down to the hem. The helper
                            ' point sits 0.25 below FShldPt.
                            Case 1, 17
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = FShldPt.X
                                dpP1.Y = FShldPt.Y - 0.25
                                AddArcBP(FShldPt, dpP1, dpP0)
                            ' Other closures carry the curve all the way to centre front at X = 0,
                            ' with the helper point 0.25 left of it.
                            Case Else
                                dpP0.X = 0
                                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                                dpP1.X = dpP0.X - 0.25
                                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                AddArcBP(FShldPt, dpP1, dpP0)
                        End Select

                End Select
            ' Neckline 4 draws no upper outside edge.
            Case 4
            Case 5, 2, 6
                If udtStyle.UClosure = 1 Or udtStyle.UClosure = 17 Then
                    Select Case udtStyleText.UStyle
                        Case "16th Mid Gown"
                            ' The corner point depends on the style. With gdpFNeckPt.X = -3,
                            ' NeckWidth 4, FNeckWidth 1 and FacingWidth 2, "16th Mid Gown" gives 0
                            ' and other styles give -2.
                            dpP0.X = gdpFNeckPt.X + udtSetting.NeckWidth + udtSetting.FNeckWidth - udtSetting.FacingWidth
                        Case Else
                            dpP0.X = gdpFNeckPt.X + udtSetting.NeckWidth / 2 + udtSetting.FNeckWidth - udtSetting.FacingWidth
                    End Select
                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    AddLineBP(dpP0, dpP1)
                Else
                    Select Case udtStyleText.UStyle
                        Case "16th Mid Gown"
                            dpP0.X = gdpFNeckPt.X + udtSetting.NeckWidth + udtSetting.FNeckWidth - udtSetting.FacingWidth
                        Case Else
                            dpP0.X = gdpFNeckPt.X + udtSetting.NeckWidth / 2 + udtSetting.FNeckWidth - udtSetting.FacingWidth
                    End Select
                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    dpP1.X = 0
                    dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    AddLineBP(dpP0, dpP1)
                End If

                ' The edge is completed with a straight segment from the corner up to FShldPt.
                AddLineBP(dpP0, FShldPt)
            Case 28, 3
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                AddLineBP(FShldPt, dpP1)
                ' The horizontal run to centre front is skipped for closures 1 and 17, whose strip
                ' continues below.
                If (udtStyle.UClosure <> 1 And udtStyle.UClosure <> 17) Then
                    dpP0.X = 0
                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    AddLineBP(dpP0, dpP1)
                End If
            Case 27
                ' The point is level with the neck point and twice the facing width out, for
                ' example X = -4 for width 2. The line goes up to the shoulder and the arc goes
                ' down to centre front.
                tPt.X = -(udtSetting.FacingWidth * 2)
                tPt.Y = CfNeckPt.Y

                AddLineBP(tPt, FShldPt)
                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = dpP0.X - 0.25
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                AddArcBP(tPt, dpP1, dpP0)

        End Select

    End Sub 'DrawUpperOutsideEdge

    ''' <summary>
    ''' Draws the back facing's lower boundary. BShldPt is recomputed from the same neck, shoulder
    ''' and width values that DrawFacingBackShoulderLine uses.
    ''' </summary>
    Private Sub DrawBackUpperOutsideEdge(ByVal CbNeckPt As Point2d)
        '***CALLED FROM: DrawBackHistoricSheathNecklineFacing

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        Locate(gdpBNeckPt, gdpBShldPt, udtSetting.FacingWidth, BShldPt)

        Select Case udtStyle.NeckFinish
            ' Finish 2 ends FacingWidth inside centre back, where DrawBackLowerOutsideEdge draws
            ' its vertical edge.
            Case 2
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = dpP0.X + 0.25
                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                AddArcBP(BShldPt, dpP1, dpP0)
            Case Else
                Select Case udtStyle.BNeckline
                    Case 6
                        ' For example, gdpBNeckPt.X = -6, BNeckWidth 3 and FacingWidth 2 give a
                        ' corner at X = -2. Straight lines join it to BShldPt and to centre back.
                        dpP0.X = gdpBNeckPt.X - 1 + udtSetting.BNeckWidth + udtSetting.FacingWidth
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = dpP0.X + 0.25
                        dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        AddLineBP(dpP0, BShldPt)
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        Select Case udtStyle.BClosure
                            ' Closures 3 and 16 start the arc FacingWidth inside centre back,
                            ' leaving room for the full-length strip. Unlike the front, the arc is
                            ' given from the centre side toward the shoulder.
                            Case 3, 16
                                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = dpP0.X + 0.25
                                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                AddArcBP(dpP0, dpP1, BShldPt)
                            Case Else
                                ' Other closures start the arc at centre back itself.
                                dpP0.X = -gdBodyWidth
                                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = dpP0.X + 0.25
                                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                AddArcBP(dpP0, dpP1, BShldPt)
                        End Select
                End Select
        End Select

    End Sub 'DrawBackUpperOutsideEdge

    ''' <summary>
    ''' Draws the part of the front facing below the upper band: a short 6-deep panel for finish 2,
    ''' or a full-length strip for closures 1 and 17.
    ''' </summary>
    Private Sub DrawLowerOutsideEdge(ByVal CfNeckPt As Point2d)
        '***CALLED FROM: DRAWHISTORICSHEATHNECKLINEFACINGS***/

        Dim v1ext As Double

        v1ext = 0

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        Select Case udtStyle.NeckFinish
            Case 2

                ' With CfNeckPt.Y = -3 and FacingWidth 2, CfHem.Y is -11, which is 6 below the
                ' upper edge.
                CfHem.X = 0
                CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 6

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfHem.Y
                AddLineBP(CfHem, dpP0)
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfHem.Y
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)

                ' The marking runs from 1 above the facing bottom to just left of centre front,
                ' SeamAll above the neckline.
                dpP0.X = CfHem.X
                dpP0.Y = CfHem.Y + 1
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)

                If (udtSetting.SeamAll > 0) Then
                    ' The seam marking below the bottom edge is added only when there is no front
                    ' closure.
                    If (udtStyle.UClosure = 0) Then
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - udtSetting.SeamAll
                        DrawMarkings(CfHem, dpP0)
                    End If
                End If

            ' Only closures 1 and 17 get a lower edge here; other closures draw nothing.
            Case Else 'NO_FACING
                Select Case udtStyle.UClosure
                    Case 1, 17
                        'add hem facing for 20th dress

                        Dim v2ext As Double = 0

                        ' The first extension value is the outer X of the strip drawn by
                        ' DrawCenterFrontFacing. The hem line from v1ext to -FacingWidth closes
                        ' its bottom.
                        Call GetExtensions(v1ext, v2ext)
                        CfHem.X = 0
                        CfHem.Y = -udtSetting.FinLength

                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = v1ext
                        dpP0.Y = CfHem.Y
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)

                End Select
        End Select

    End Sub 'DrawLowerOutsideEdge

    ''' <summary>
    ''' Draws the back facing below its upper band, either to the hem plus train or 6 below the
    ''' band.
    ''' </summary>
    Private Sub DrawBackLowerOutsideEdge(ByVal CbNeckPt As Point2d)
        '***CALLED FROM: DrawBackHistoricSheathNecklineFacing

        Dim v1ext As Double
        Dim tempCFD As Double

        v1ext = 0
        tempCFD = 0

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        CbHem.X = -gdBodyWidth

        Select Case udtStyle.BClosure
            Case 3, 16
                ' Uses the second extension value, the same one DrawCenterBackFacing uses for the
                ' back strip width.
                Call GetExtensions(tempCFD, v1ext)
                ' Except with finish 2, these closures take the facing down to the hem plus the
                ' train.
                If udtStyle.NeckFinish = 2 Then
                    CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth - 6
                Else
                    ' For example, FinLength 40 and TrainLength 10 give CbHem.Y = -50.
                    CbHem.Y = -(udtSetting.FinLength + udtSetting.TrainLength)
                End If
            Case Else
                CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth - 6
        End Select

        Select Case udtStyle.BClosure

            Case 3, 16
                dpP0.X = -gdBodyWidth + udtSetting.FacingWidth
                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = -gdBodyWidth + udtSetting.FacingWidth
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -gdBodyWidth + udtSetting.FacingWidth
                dpP0.Y = CbHem.Y
                ' The hem line extends past centre back by the extension, so it reaches the
                ' strip's outer edge drawn in DrawCenterBackFacing.
                dpP1.X = -gdBodyWidth - v1ext
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = CbHem.Y
                AddLineBP(CbHem, dpP0)
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)

        End Select

        ' The seam marking is added only for back closure 0.
        If (udtSetting.SeamAll > 0 And udtStyle.BClosure = 0) Then
            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtSetting.SeamAll
            DrawMarkings(CbHem, dpP0)
        End If

    End Sub 'DrawBackLowerOutsideEdge

    ''' <summary>
    ''' Draws the front centre line or extension strip, the fold or CF text, seam marks and the
    ''' piece label.
    ''' </summary>
    Private Sub DrawCenterFrontFacing(ByVal CfNeckPt As Point2d)
        '***CALLED FROM: DrawFrontNeckline

        Dim v1ext As Double
        Dim v2ext As Double
        v1ext = 0
        v2ext = 0

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' The parameter shadows the module field; forcing X to 0 puts centre front on the Y axis.
        CfNeckPt.X = 0
        CfHem.X = 0

        ' The depth of the centre line depends on finish and closure: 6 below the band for finish
        ' 2, the full length for closures 1 and 17, otherwise just the band depth.
        Select Case udtStyle.NeckFinish
            Case 2
                CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 6
            Case Else
                Select Case udtStyle.UClosure
                    Case 1, 17
                        CfHem.Y = -udtSetting.FinLength
                    Case Else
                        CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
                End Select
        End Select

        Select Case udtStyle.UClosure
            ' An open front is cut on the fold, so the centre line is marked and labelled to be
            ' placed on the fold.
            Case 0
                DrawCF(CfNeckPt, CfHem)
                dpP0.X = -0.125
                dpP0.Y = CfNeckPt.Y - (udtSetting.FacingWidth - 0.25)

                'call text and settings for text differently for this style
                DrawPlaceOnFoldText(dpP0, gdRAngle)
            ' Closures 1 and 17 get a strip out to v1ext, with the text halfway between Y = 0 and
            ' the neck point.
            Case 1, 17
                Call GetExtensions(v1ext, v2ext)

                dpP0.X = -0.125
                dpP0.Y = CfNeckPt.Y / 2
                DrawCFText(dpP0)
                ' The strip's top edge along the neckline is drawn only for these necklines.
                If udtStyle.FNeckline = 2 Or udtStyle.FNeckline = 1 Or udtStyle.FNeckline = 4 Or udtStyle.FNeckline = 5 Or udtStyle.FNeckline = 6 Or udtStyle.FNeckline = 28 Or udtStyle.FNeckline = 27 Then
                    dpP0.X = 0
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = v1ext
                    dpP1.Y = CfNeckPt.Y
                    AddLineBP(dpP0, dpP1)

                End If

                dpP1.X = 0
                dpP1.Y = CfNeckPt.Y
                DrawCF(CfHem, dpP1)

                dpP0.X = v1ext
                dpP0.Y = CfHem.Y
                dpP1.X = v1ext
                dpP1.Y = CfNeckPt.Y
                AddLineBP(dpP0, dpP1)
            ' "Bliaut Corsage" draws a marked centre line that continues SeamAll below the band;
            ' other styles draw a plain line.
            Case 3, 18
                Select Case udtStyleText.UStyle
                    Case "Bliaut Corsage"
                        DrawCF(CfNeckPt, CfHem)
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = 0
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = 0 : dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                        End If
                    Case Else
                        AddLineBP(CfNeckPt, CfHem)
                End Select

                dpP0.X = -0.125
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth / 2
                DrawCFText(dpP0)

            ' Closure 2, like any closure not listed, draws no centre line.
            Case 2
                'nothing

        End Select

        ' With no closure, the centre line is extended by SeamAll above the neck and below the
        ' band.
        If (udtSetting.SeamAll > 0) Then
            Select Case udtStyle.UClosure
                Case 0
                    dpP0.X = 0 : dpP0.Y = CfNeckPt.Y
                    dpP1.X = 0 : dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                    dpP0.X = 0 : dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    dpP1.X = 0 : dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
            End Select
        End If

        ' The label sits 1 beyond the facing width, just under the neckline.
        dpP0.X = -(udtSetting.FacingWidth + 1)
        dpP0.Y = CfNeckPt.Y - 0.25

        gsPieceName = "Neck Facing Front"
        DrawText(dpP0, 129)

    End Sub 'DrawCenterFrontFacing

    ''' <summary>
    ''' Back counterpart of DrawCenterFrontFacing. Centre back lies at X = -gdBodyWidth, and the
    ''' facing width here already includes any cap from DrawShoulderLine.
    ''' </summary>
    Private Sub DrawCenterBackFacing(ByVal CbNeckPt As Point2d)

        '***CALLED FROM: DrawBackHistoricSheathNecklineFacing

        Dim v1ext As Double
        Dim v2ext As Double
        v1ext = 0 : v2ext = 0

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = (CbNeckPt.Y)
        CbHem.X = -gdBodyWidth

        ' For closures 3 and 16 without finish 2, the centre back runs to the hem plus train;
        ' otherwise it stops at the band or 6 below it.
        Select Case (udtStyle.NeckFinish)
            Case 2
                CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth - 6

            Case Else
                Select Case udtStyle.BClosure
                    Case 3, 16
                        CbHem.Y = -(udtSetting.FinLength + udtSetting.TrainLength)
                    Case Else
                        CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth
                End Select
        End Select

        Select Case udtStyle.BClosure

            ' These closures are marked as a plain centre back with text just inside it.
            Case 0, 1, 17, 18
                DrawCB(CbNeckPt, CbHem)
                dpP0.X = -(gdBodyWidth - 0.1)
                dpP0.Y = CbNeckPt.Y - 0.25
                DrawCBText(dpP0)


            Case 3, 16
                Call GetExtensions(v1ext, v2ext)

                dpP0.X = CbNeckPt.X + (0.125)
                dpP0.Y = CbNeckPt.Y / 2

                DrawCBText(dpP0)

                ' The strip extends away from the facing body by v2ext. Its top, centre, outer and
                ' bottom lines are drawn in turn.
                dpP1.X = CbNeckPt.X - v2ext
                dpP1.Y = CbNeckPt.Y

                AddLineBP(CbNeckPt, dpP1)

                DrawCB(CbHem, CbNeckPt)

                dpP0.X = CbNeckPt.X - v2ext
                dpP0.Y = CbHem.Y
                dpP1.X = CbNeckPt.X - v2ext
                dpP1.Y = CbNeckPt.Y
                AddLineBP(dpP0, dpP1)

                dpP1.X = CbHem.X - v2ext
                dpP1.Y = CbHem.Y
                AddLineBP(CbHem, dpP1)

            Case Else

                AddLineBP(CbNeckPt, CbHem)
        End Select

        ' Seam marks are extended up from the neck and down from the hem only for closures 0, 1,
        ' 17 and 18.
        If (udtSetting.SeamAll > 0) Then
            Select Case udtStyle.BClosure
                Case 0, 1, 17, 18
                    dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                    DrawHemlineSeam(CbNeckPt, dpP1)

                    dpP1.X = CbHem.X : dpP1.Y = CbHem.Y - udtSetting.SeamAll
                    DrawHemlineSeam(CbHem, dpP1)

            End Select
        End If

        ' The label is placed 2 inside centre back, just under the neckline.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbNeckPt.Y - 0.25

        gsPieceName = "Neck Facing Back"
        DrawText(dpP0, 139)

    End Sub 'DrawCenterBackFacing
End Module
