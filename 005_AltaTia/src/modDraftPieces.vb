' Drafts pocket and flap pattern pieces on the active CAD drawing. Each named wrapper works out an
' origin, size and layer from the pocket settings, then calls DraftBlockPiece for a plain
' rectangle or DraftShapedPiece for a piece with a shaped free edge. NonZero supplies the default
' sizes of 6 wide and 7 tall when a setting is zero or negative, and Origin builds the start
' point. Slotted pockets lie along Y 0 on layer 150 plus the slot, their flaps sit one row up on
' layer 160 plus the slot, and lower pockets all draw at (0, 0) on layer 147. Both drafters set
' layer and colour, then draw the outline, grainline, name and (when SeamAll is positive) seams,
' in that order.
Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Pockets and flaps the pattern screens call by name, and the two drafting routines the piece
''' modules share (DraftBlockPiece, DraftShapedPiece). Each piece is drafted on its layer: the width
''' and height come from the settings its kind uses, the piece is named and given a grainline, and
''' seams are added when SeamAll is set. Upper pockets 1 to 4 and flaps 5 to 8 read the UPocket sizes
''' DrawPocket stores for their slot; lower pockets read the LPocket sizes.
''' </summary>
Module modDraftPieces

    ''' <summary>
    ''' Drafts a rectangular block dWidth by dHeight from dpOrigin on iLayerNum, names it sName and
    ''' adds its grainline and seams.
    ''' </summary>
    Friend Sub DraftBlockPiece(ByVal sName As String, ByVal dpOrigin As Point2d, ByVal dWidth As Double, ByVal dHeight As Double, ByVal iLayerNum As Integer, ByVal colLayer As Color)
        Dim P0, P1, P2, P3, dpText As Point2d
        Try
            ' Layer and colour go on before any entity, so the outline, grainline, text and seams
            ' all land on iLayerNum.
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, colLayer)
            ' Corners in drawing order are the origin, then width along X, then height along Y,
            ' then back. Example: origin (0, 0) with a 6 by 7 piece gives (6, 0), (6, 7) and (0,
            ' 7).
            P0 = dpOrigin
            P1.X = P0.X + dWidth : P1.Y = P0.Y
            P2.X = P1.X : P2.Y = P0.Y + dHeight
            P3.X = P0.X : P3.Y = P2.Y
            AddLineBP(P0, P1)
            AddLineBP(P1, P2)
            AddLineBP(P2, P3)
            AddLineBP(P3, P0)
            ' The grainline runs up the middle from 20% to 80% of the height; for 6 by 7 that is
            ' (3, 1.4) to (3, 5.6).
            P1.X = P0.X + dWidth / 2 : P1.Y = P0.Y + dHeight * 0.2
            P2.X = P1.X : P2.Y = P0.Y + dHeight * 0.8
            DrawGrainline(P1, P2)
            ' The label sits 10% in from the origin side at half height, (0.6, 3.5) for 6 by 7.
            ' gsPieceName is set to sName just before DrawText is called.
            dpText.X = P0.X + dWidth * 0.1
            dpText.Y = P0.Y + dHeight / 2
            gsPieceName = sName
            DrawText(dpText, iLayerNum)
            ' Seams are added only after the outline, grainline and label, and only when SeamAll
            ' is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, colLayer, True)
        Catch ex As Exception
            ' Any exception goes to GeneralError with this method's name; the Catch does not
            ' rethrow it.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a pocket or flap dWidth by dHeight from dpOrigin on iLayerNum with the lower (free)
    ''' edge its shape names: Pointed, Vee and Chevron come to a point, Diamond to a deeper point,
    ''' Triangle to a point from the top corners, Round to one curve, Scalloped to three, Tulip to
    ''' two curves meeting in a point, Slant to a slope and Tab to a centre tab; any other shape
    ''' keeps a straight edge. The top edge, which is sewn, stays straight. The piece is named and
    ''' given its grainline and seams as DraftBlockPiece does.
    ''' </summary>
    Friend Sub DraftShapedPiece(ByVal sName As String, ByVal dpOrigin As Point2d, ByVal dWidth As Double, ByVal dHeight As Double, ByVal iLayerNum As Integer, ByVal colLayer As Color, ByVal sShape As String)
        Dim P0, P1, P2, P3, PL, PM, PA, PB, dpText As Point2d
        Dim dDepth As Double
        Dim j As Integer
        Try
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, colLayer)
            ' The shaped edge takes the lowest dDepth of the piece; the sides run down to it.
            Select Case sShape
                Case "Triangle"
                    dDepth = dHeight
                Case "Diamond"
                    dDepth = dHeight / 2
                Case "Scalloped"
                    dDepth = Math.Min(dWidth / 3 * 0.25, dHeight / 3)
                Case "Pointed", "Vee", "Chevron", "Round", "Tulip", "Slant", "Tab"
                    dDepth = Math.Min(dWidth / 3, dHeight / 2)
                Case Else
                    dDepth = 0
            End Select
            ' P1 and PL are the side ends at dDepth from the origin, P2 and P3 the far corners,
            ' and PM the tip at mid width on the origin's level. The outline runs P3 to P2, P2 to
            ' P1, the shaped edge from P1 to PL, then PL back to P3.
            P0 = dpOrigin
            P1.X = P0.X + dWidth : P1.Y = P0.Y + dDepth
            P2.X = P1.X : P2.Y = P0.Y + dHeight
            P3.X = P0.X : P3.Y = P2.Y
            PL.X = P0.X : PL.Y = P1.Y
            PM.X = P0.X + dWidth / 2 : PM.Y = P0.Y
            AddLineBP(P3, P2)
            ' For Triangle, dDepth equals dHeight, so P1 and PL coincide with the far corners and
            ' both side lines are skipped.
            If dDepth < dHeight Then AddLineBP(P2, P1)
            Select Case sShape
                ' All five draw the same two straight lines to PM; only dDepth differs, so
                ' Pointed, Vee and Chevron come out alike at the same size.
                Case "Pointed", "Vee", "Chevron", "Diamond", "Triangle"
                    AddLineBP(P1, PM)
                    AddLineBP(PM, PL)
                Case "Round"
                    ' A single arc from the right side end through the tip PM to the left side
                    ' end.
                    AddArcBP(P1, PM, PL)
                Case "Scalloped"
                    ' Three arcs run leftward across equal thirds, each through a middle point on
                    ' the origin's level, dDepth from the side ends. With width 6 the arc ends are
                    ' at x 4, 2 and 0 from the origin and the middles at 5, 3 and 1. PM is
                    ' overwritten here.
                    PA = P1
                    For j = 1 To 3
                        PB.X = P1.X - dWidth * j / 3 : PB.Y = P1.Y
                        PM.X = (PA.X + PB.X) / 2 : PM.Y = P0.Y
                        AddArcBP(PA, PM, PB)
                        PA = PB
                    Next
                Case "Tulip"
                    ' PA and PB sit at 80% and 20% of the width, a quarter of dDepth from the
                    ' origin level. The two arcs meet in the point PM.
                    PA.X = P0.X + dWidth * 0.8 : PA.Y = P0.Y + dDepth * 0.25
                    PB.X = P0.X + dWidth * 0.2 : PB.Y = PA.Y
                    AddArcBP(P1, PA, PM)
                    AddArcBP(PM, PB, PL)
                Case "Slant"
                    ' PL moves to the origin corner, so the edge slopes straight from the right
                    ' side end to the origin and the left side then runs the full height.
                    PL = P0
                    AddLineBP(P1, PL)
                Case "Tab"
                    ' The middle third extends dDepth further: across to 2/3 width, out to the
                    ' origin level, across to 1/3 width, back again, then on to PL.
                    PA.X = P0.X + dWidth * 2 / 3 : PA.Y = P1.Y
                    PB.X = PA.X : PB.Y = P0.Y
                    AddLineBP(P1, PA)
                    AddLineBP(PA, PB)
                    PA.X = P0.X + dWidth / 3 : PA.Y = P0.Y
                    AddLineBP(PB, PA)
                    PB.X = PA.X : PB.Y = P1.Y
                    AddLineBP(PA, PB)
                    AddLineBP(PB, PL)
                Case Else
                    ' With dDepth 0, P1 and PL lie on the origin level and the piece is a plain
                    ' rectangle.
                    AddLineBP(P1, PL)
            End Select
            If dDepth < dHeight Then AddLineBP(PL, P3)
            ' The grainline and label use the same proportions as DraftBlockPiece, measured on the
            ' full height including the shaped edge.
            P1.X = P0.X + dWidth / 2 : P1.Y = P0.Y + dHeight * 0.2
            P2.X = P1.X : P2.Y = P0.Y + dHeight * 0.8
            DrawGrainline(P1, P2)
            dpText.X = P0.X + dWidth * 0.1
            dpText.Y = P0.Y + dHeight / 2
            gsPieceName = sName
            DrawText(dpText, iLayerNum)
            If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, colLayer, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Packs two coordinates into a Point2d so the wrappers can build origins inline.
    ''' </summary>
    Friend Function Origin(ByVal dX As Double, ByVal dY As Double) As Point2d
        Dim P As Point2d
        P.X = dX : P.Y = dY
        Return P
    End Function

    ''' <summary>
    ''' Any value not above zero is replaced: NonZero(0, 6) and NonZero(-1, 6) return 6, while
    ''' NonZero(4.5, 6) returns 4.5.
    ''' </summary>
    Friend Function NonZero(ByVal dValue As Double, ByVal dDefault As Double) As Double
        If dValue > 0 Then Return dValue
        Return dDefault
    End Function

    ''' <summary>
    ''' Slot i sets only the X offset, (i - 1) times the width plus a gap of 2. With width 6, slot 1
    ''' starts at 0 and slot 3 at 16. i is not range checked, so slot 0 gives a negative offset and
    ''' layer 150.
    ''' </summary>
    Friend Sub AccordionPocket(ByVal i As Integer)
        DraftBlockPiece("Accordion Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub AngledPocket(ByVal i As Integer)
        ' Slant makes the free edge slope from the right side straight to the origin corner.
        DraftShapedPiece("Angled Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Slant")
    End Sub

    Friend Sub BandedPocket(ByVal i As Integer)
        DraftBlockPiece("Banded Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub BandedTuckedPocket(ByVal i As Integer)
        DraftBlockPiece("Banded Tucked Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub BaseballPocket(ByVal i As Integer)
        DraftBlockPiece("Baseball Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub BellowsFlap(ByVal i As Integer)
        ' Flaps sit above the pocket row at the pocket height plus 2 (9 with the default 7) and
        ' keep the slot's X offset and the pocket width. They are always 2.5 tall, on layer 160
        ' plus the slot.
        DraftBlockPiece("Bellows Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1)
    End Sub

    Friend Sub BellowsPocket(ByVal i As Integer)
        DraftBlockPiece("Bellows Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub BoxPocket(ByVal i As Integer)
        DraftBlockPiece("Box Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub ChevronFlap(ByVal i As Integer)
        ' Chevron on a 2.5 tall flap gets dDepth min(width / 3, 1.25), which is 1.25 at width 6.
        DraftShapedPiece("Chevron Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Chevron")
    End Sub

    Friend Sub ChevronPocket(ByVal i As Integer)
        DraftShapedPiece("Chevron Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Chevron")
    End Sub

    Friend Sub DiamondFlap(ByVal i As Integer)
        ' Diamond takes half the height, 1.25 here, the same depth the Pointed and Chevron flaps
        ' get at width 6.
        DraftShapedPiece("Diamond Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Diamond")
    End Sub

    Friend Sub DiamondPocket(ByVal i As Integer)
        DraftShapedPiece("Diamond Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Diamond")
    End Sub

    Friend Sub FrontHipPocket()
        ' Lower pockets use the LPocket sizes with the same 6 and 7 fallbacks, no slot offset and
        ' layer 147, so all of them draw at the origin.
        DraftBlockPiece("Front Hip Pocket", Origin(0, 0), NonZero(udtSetting.LPocketWidth, 6), NonZero(udtSetting.LPocketHeight, 7), 147, colPocket1)
    End Sub

    Friend Sub GatheredBandPocket(ByVal i As Integer)
        DraftBlockPiece("Gathered Band Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub GussetPatchPocket(ByVal i As Integer)
        DraftBlockPiece("Gusset Patch Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub HoodiePocket(ByVal i As Integer)
        DraftBlockPiece("Hoodie Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub InseamPocket()
        DraftBlockPiece("Inseam Pocket", Origin(0, 0), NonZero(udtSetting.LPocketWidth, 6), NonZero(udtSetting.LPocketHeight, 7), 147, colPocket1)
    End Sub

    Friend Sub JeansPatchPocket(ByVal i As Integer)
        DraftBlockPiece("Jeans Patch Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub PatchPocket(ByVal i As Integer)
        DraftBlockPiece("Patch Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub PleatedFlap(ByVal i As Integer)
        DraftBlockPiece("Pleated Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1)
    End Sub

    Friend Sub PleatedHorizontalPocket(ByVal i As Integer)
        DraftBlockPiece("Pleated Horizontal Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub PleatedVerticalPocket(ByVal i As Integer)
        DraftBlockPiece("Pleated Vertical Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub PointedFlap(ByVal i As Integer)
        DraftShapedPiece("Pointed Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Pointed")
    End Sub

    Friend Sub PointedPocket(ByVal i As Integer)
        DraftShapedPiece("Pointed Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Pointed")
    End Sub

    Friend Sub RectangleFlap(ByVal i As Integer)
        DraftBlockPiece("Rectangle Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1)
    End Sub

    Friend Sub RoundFlap(ByVal i As Integer)
        DraftShapedPiece("Round Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Round")
    End Sub

    Friend Sub RoundPocket(ByVal i As Integer)
        DraftShapedPiece("Round Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Round")
    End Sub

    Friend Sub ScallopedFlap(ByVal i As Integer)
        ' Scalloped on the 2.5 flap gets dDepth min(0.5, 0.83) = 0.5 at width 6.
        DraftShapedPiece("Scalloped Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Scalloped")
    End Sub

    Friend Sub ScallopedPocket(ByVal i As Integer)
        DraftShapedPiece("Scalloped Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Scalloped")
    End Sub

    Friend Sub SlantFlap(ByVal i As Integer)
        DraftShapedPiece("Slant Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Slant")
    End Sub

    Friend Sub TabFlap(ByVal i As Integer)
        ' Tab on the 2.5 flap extends its middle third by min(width / 3, 1.25).
        DraftShapedPiece("Tab Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Tab")
    End Sub

    Friend Sub TabPocket(ByVal i As Integer)
        DraftShapedPiece("Tab Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Tab")
    End Sub

    Friend Sub TriangleFlap(ByVal i As Integer)
        ' Triangle uses the whole 2.5 height, so the flap has no straight sides and is a single
        ' triangle.
        DraftShapedPiece("Triangle Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Triangle")
    End Sub

    Friend Sub TuckedFlap(ByVal i As Integer)
        DraftBlockPiece("Tucked Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1)
    End Sub

    Friend Sub TulipFlap(ByVal i As Integer)
        ' Tulip on the flap puts its two arc middles a quarter of dDepth from the origin level,
        ' 0.3125 at width 6.
        DraftShapedPiece("Tulip Flap", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), NonZero(udtSetting.UPocketHeight, 7) + 2), NonZero(udtSetting.UPocketWidth, 6), 2.5, 160 + i, colPocket1, "Tulip")
    End Sub

    Friend Sub TulipPocket(ByVal i As Integer)
        DraftShapedPiece("Tulip Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Tulip")
    End Sub

    Friend Sub UpperCargoPocket(ByVal i As Integer)
        DraftBlockPiece("Upper Cargo Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub UpperInseamPocket()
        DraftBlockPiece("Upper Inseam Pocket", Origin(0, 0), NonZero(udtSetting.LPocketWidth, 6), NonZero(udtSetting.LPocketHeight, 7), 147, colPocket1)
    End Sub

    Friend Sub VeePatchPocket(ByVal i As Integer)
        ' Vee is drafted exactly as Pointed, two lines meeting at mid width.
        DraftShapedPiece("Vee Patch Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1, "Vee")
    End Sub

    Friend Sub WeltPocket()
        DraftBlockPiece("Welt Pocket", Origin(0, 0), NonZero(udtSetting.LPocketWidth, 6), NonZero(udtSetting.LPocketHeight, 7), 147, colPocket1)
    End Sub

    Friend Sub ZipPatchPocket(ByVal i As Integer)
        DraftBlockPiece("Zip Patch Pocket", Origin((i - 1) * (NonZero(udtSetting.UPocketWidth, 6) + 2), 0), NonZero(udtSetting.UPocketWidth, 6), NonZero(udtSetting.UPocketHeight, 7), 150 + i, colPocket1)
    End Sub

    Friend Sub ZipPouchPocket()
        DraftBlockPiece("Zip Pouch Pocket", Origin(0, 0), NonZero(udtSetting.LPocketWidth, 6), NonZero(udtSetting.LPocketHeight, 7), 147, colPocket1)
    End Sub

    ''' <summary>
    ''' The toddler side-front, waist-front, lower and shoulder pockets share the garment's pocket
    ''' bag and facing.
    ''' </summary>
    Friend Sub ToddlersPocketBag()
        ' Delegates to PocketBag; any exception raised there is reported through GeneralError
        ' under this method's name.
        Try
            PocketBag()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
