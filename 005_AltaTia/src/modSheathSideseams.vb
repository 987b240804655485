' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modSheathSideseams

    Private dpP0 As Point2d = Nothing
    Private dpP1 As Point2d = Nothing
    Private dpP2 As Point2d = Nothing
    Private P0 As Point2d = Nothing
    Private P1 As Point2d = Nothing
    Private FWaist As Double = 0.0#
    Private BWaist As Double = 0.0#
    Private SideBottomLength As Double = 0.0#
    Private SideTopLength As Double = 0.0#

    Friend Sub DrawSheathFrontSideseam(ByVal FArmDepth As Point2d, ByVal SideTop As Point2d, ByVal SideBottom As Point2d, ByRef FSideWaist As Point2d)
        '*****MAIN BODY******

        If udtStyleText.UStyle = "Side Placket" Then
            DrawSheathUpperSidePlacketFront(FArmDepth, FSideWaist, 100, colUFront)
            Exit Sub
        End If

        Select Case udtStyleText.UStyle
            Case "Teardrop Insets"
                'calculate waist point
                FSideWaist.X = FArmDepth.X
                ' For inset styles the waist is fixed at Y = 0 directly below the arm depth, and
                ' any incoming FSideWaist is overwritten.
                FSideWaist.Y = 0
                dpP0.X = FArmDepth.X
                dpP0.Y = 2
                AddLineBP(FArmDepth, dpP0)
                ' The front inset tip points toward +X. Teardrop rises 2 and reaches 4 across;
                ' diamond uses 3 and 3.
                dpP1.X = FArmDepth.X + 4.0#
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y

            Case "Diamond Insets"
                'calculate waist point
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = 0
                dpP0.X = FArmDepth.X
                dpP0.Y = 3
                AddLineBP(FArmDepth, dpP0)
                dpP1.X = FArmDepth.X + 3.0#
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y

            Case Else

                '****Select Case for all other tops**** ********************
                Select Case udtStyle.FDarts
                    Case 1, 16
                        Select Case udtStyleText.UStyle
                            Case "Pleated"  'CODED
                                AddLineBP(FArmDepth, FSideWaist)
                                DrawDiamondMarking(FSideWaist)
                                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)   'cos the sidewaist is an average of the two..

                            Case Else
                                If (udtStyleText.UStyle = "Yoked" And udtStyle.FYoke = True) Then 'CODED
                                    AddLineBP(FArmDepth, FSideWaist)
                                    DrawDiamondMarking(FSideWaist)
                                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                                Else
                                    ' The seam is drawn as two segments, FArmDepth to SideTop and
                                    ' SideBottom to FSideWaist. The span between SideTop and
                                    ' SideBottom is neither drawn nor counted. Example: segments
                                    ' of 6.0 and 3.5 give a gdFSideseamLength of 9.5.
                                    AddLineBP(FArmDepth, SideTop)
                                    Select Case udtStyle.HemlineSweep
                                        Case 2  'Need an expanded armhole
                                            If udtStyle.WaistFit = 3 Then
                                                FSideWaist.X = SideBottom.X
                                                ' The length is only recorded when giFBodySide is 0.
                                                ' Otherwise gdFSideseamLength keeps its previous
                                                ' value.
                                                If giFBodySide = 0 Then
                                                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                                                    ' Measured with the moved X but the incoming Y,
                                                    ' because Y is only set to SideBottom.Y afterwards.
                                                    ' No bottom segment or diamond is drawn in this
                                                    ' branch.
                                                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                                                    gdFSideseamLength = SideTopLength + SideBottomLength
                                                End If
                                                FSideWaist.Y = SideBottom.Y
                                            Else
                                                AddLineBP(SideBottom, FSideWaist)
                                                DrawDiamondMarking(FSideWaist)
                                                If giFBodySide = 0 Then
                                                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                                                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                                                    gdFSideseamLength = SideTopLength + SideBottomLength
                                                End If
                                            End If
                                        Case Else
                                            AddLineBP(SideBottom, FSideWaist)
                                            DrawDiamondMarking(FSideWaist)
                                            If giFBodySide = 0 Then
                                                SideTopLength = LINELENGTH(FArmDepth, SideTop)
                                                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                                                gdFSideseamLength = SideTopLength + SideBottomLength
                                            End If
                                    End Select
                                    ' Ease circles mark both segments beside the SideTop to
                                    ' SideBottom gap when FDartShape is 2.
                                    If udtStyle.FDartShape = 2 Then
                                        Locate(SideTop, FArmDepth, 1.0#, P0)
                                        Locate(SideBottom, FSideWaist, 1.0#, P1)
                                        EaseCircleMarking(P0)
                                        EaseCircleMarking(P1)
                                    End If
                                End If
                        End Select

                    Case 2
                        AddLineBP(FArmDepth, SideTop)
                        Select Case udtStyle.WaistFit
                            Case 3  'needs expanded armhole 
                                FSideWaist.X = SideBottom.X
                                AddLineBP(SideBottom, FSideWaist)
                                DrawDiamondMarking(FSideWaist)
                            Case Else
                                AddLineBP(SideBottom, FSideWaist)
                                DrawDiamondMarking(FSideWaist)
                        End Select
                        If giFBodySide = 0 Then
                            SideTopLength = LINELENGTH(FArmDepth, SideTop)
                            SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                            gdFSideseamLength = SideTopLength + SideBottomLength
                        End If

                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 2  'expanded armhole
                                If udtStyle.WaistFit = 3 Then
                                    'the waist/hem are one point, so no need to calculate FSideWaist
                                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                                    FSideWaist.X = FArmDepth.X
                                    FSideWaist.Y = FArmDepth.Y
                                Else    '/ not FWaist Fit = 3
                                    AddLineBP(FArmDepth, FSideWaist)
                                    DrawDiamondMarking(FSideWaist)
                                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                                End If

                            Case Else
                                Select Case udtStyle.WaistFit
                                    Case 3  'expanded armhole
                                        ' Only X is aligned, which makes the seam vertical before
                                        ' it is measured and drawn (not a jumpsuit's, whose pant meets it).
                                        If giGarmentType <> CONST_GOWN Then FSideWaist.X = FArmDepth.X
                                        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                                        AddLineBP(FArmDepth, FSideWaist)
                                        DrawDiamondMarking(FSideWaist)
                                    Case Else
                                        AddLineBP(FArmDepth, FSideWaist)
                                        DrawDiamondMarking(FSideWaist)
                                        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                                End Select
                        End Select
                End Select

                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
        End Select

    End Sub

    ''' <summary>
    ''' Unlike the front, no seam length is recorded here. Only gdpBArmDepth and gdpBSideWaist are
    ''' stored, for the back fringe routine.
    ''' </summary>
    Friend Sub DrawSheathBackSideseam(ByVal BArmDepth As Point2d, ByRef BSideWaist As Point2d)
        '*****MAIN BODY******
        'calculate waist point

        If udtStyleText.UStyle = "Side Placket" Then
            DrawSheathUpperSidePlacketBack(BArmDepth, BSideWaist, 104, colUBack)
            Exit Sub
        End If

        Select Case udtStyleText.UStyle
            Case "Teardrop Insets"
                'calculate waist point
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = 0.0#
                dpP0.X = BArmDepth.X
                dpP0.Y = 2.0#
                ' The arc runs from Y = 2 through the tip at X - 4 to Y = -2. It is mirrored
                ' toward -X, while the front inset points toward +X.
                dpP1.X = BArmDepth.X - 4.0#
                dpP1.Y = 0
                dpP2.X = BArmDepth.X
                dpP2.Y = -2.0#
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(BArmDepth, dpP0)
                gdpBArmDepth.X = BArmDepth.X
                gdpBArmDepth.Y = BArmDepth.Y
                gdpBSideWaist.X = BSideWaist.X
                gdpBSideWaist.Y = BSideWaist.Y

            Case "Diamond Insets"
                'calculate waist point
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = 0.0#
                dpP0.X = BArmDepth.X
                dpP0.Y = 3.0#
                AddLineBP(BArmDepth, dpP0)
                dpP1.X = BArmDepth.X - 3.0#
                dpP1.Y = 0.0#
                AddLineBP(dpP0, dpP1)
                gdpBArmDepth.X = BArmDepth.X
                gdpBArmDepth.Y = BArmDepth.Y
                gdpBSideWaist.X = BSideWaist.X
                gdpBSideWaist.Y = BSideWaist.Y

            Case Else

                '****Select Case for all other Tops**** ********************
                Select Case udtStyle.WaistFit
                    Case 3  'sweeps in hem x2
                        If giGarmentType <> CONST_GOWN Then BSideWaist.X = BArmDepth.X
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                'no need to calculate BSideWaist.X-the side waist is the same as the side hem
                                BSideWaist.Y = BArmDepth.Y
                            Case Else
                                AddLineBP(BArmDepth, BSideWaist)
                                DrawDiamondMarking(BSideWaist)
                        End Select
                    Case Else
                        AddLineBP(BArmDepth, BSideWaist)
                        DrawDiamondMarking(BSideWaist)
                End Select
                ' These globals are only refreshed when giBBodySide is 0. Otherwise the fringe
                ' routine keeps the points from the last such call.
                If giBBodySide = 0 Then
                    gdpBArmDepth.X = BArmDepth.X
                    gdpBArmDepth.Y = BArmDepth.Y
                    gdpBSideWaist.X = BSideWaist.X
                    gdpBSideWaist.Y = BSideWaist.Y
                End If

        End Select

    End Sub

    Friend Sub DrawSheathUpperSidePlacketFront(ByVal FArmDepth As Point2d, ByVal FSideWaist As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        Dim xVal As Double = 0.0#

        ' Layer and colour are set before any line is added; the caller passes 100 for the front
        ' and 104 for the back.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' The front placket doubles ButtonWidth. Example: ButtonWidth 0.5 and SeamAll 0.625 give
        ' 2.0, extending toward -X, with the slit line at 1.0.
        xVal = (udtSetting.ButtonWidth * 2.0#) + 0.375 + udtSetting.SeamAll

        ' The waist is aligned under the arm depth so the placket edges run vertically.
        FSideWaist.X = FArmDepth.X
        DrawMarkings(FArmDepth, FSideWaist)
        dpP0.X = FArmDepth.X - xVal
        dpP0.Y = FArmDepth.Y
        dpP1.X = FSideWaist.X - xVal
        dpP1.Y = FSideWaist.Y
        AddLineBP(dpP0, dpP1)
        AddLineBP(FArmDepth, dpP0)

        'Slit Buttons
        dpP0.X = FArmDepth.X - (xVal / 2)
        dpP0.Y = FArmDepth.Y
        dpP1.X = FSideWaist.X - (xVal / 2)
        dpP1.Y = FSideWaist.Y
        DrawMarkings(dpP0, dpP1)
    End Sub

    Friend Sub DrawSheathUpperSidePlacketBack(ByVal BArmDepth As Point2d, ByVal BSideWaist As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        Dim xVal As Double = 0.0#

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' The back uses a single ButtonWidth. The same inputs give 1.5, extending toward +X, with
        ' the slit line at 0.75.
        xVal = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        BSideWaist.X = BArmDepth.X
        DrawMarkings(BArmDepth, BSideWaist)
        dpP0.X = BArmDepth.X + xVal
        dpP0.Y = BArmDepth.Y
        dpP1.X = BSideWaist.X + xVal
        dpP1.Y = BSideWaist.Y
        AddLineBP(dpP0, dpP1)
        AddLineBP(BArmDepth, dpP0)
        'Slit Buttons
        dpP0.X = BArmDepth.X + (xVal / 2)
        dpP0.Y = BArmDepth.Y
        dpP1.X = BSideWaist.X + (xVal / 2)
        dpP1.Y = BSideWaist.Y
        DrawMarkings(dpP0, dpP1)
    End Sub

End Module
