' Draws the back necklines of open-back styles on a given layer and colour, and records the back
' neck point and neck length in gdpBNeckPt and gdBNeckLength. Most style routines first call
' StartBackOpening, which draws the neck curve and the centre back and stores the opening's box in
' module fields. The routine then traces its outline with BackOpeningLine and BackOpeningArc,
' which turn fraction pairs into points in that box. The box lives in shared fields, so those
' helpers give the right points only after StartBackOpening has run in the same call. The knotted
' and wide-vee routines skip the box, and the wide vee draws from gdpBNeckPt as it is already
' stored.
Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' The open-back shapes DrawBackNeckline picks by udtStyle.BNeckline (17 to 41). Each keeps the high
''' back neck that GetCbNeckPoint gives these styles (Cb - 0.5), curves it to the neck point as the
''' keyhole and diamond backs do, and cuts its opening below it on the centre back: from the button
''' width + 1 under the neck down to the back neck depth (at least 3, and 1 above the finished back
''' length). Points of an opening are given as a fraction of its half width out from centre back and
''' a fraction of its depth down from its top.
''' </summary>
Module modBackNecklineShapes
    ''' <summary>
    ''' Centre back neck point, filled by GetCbNeckPoint at the start of each drawing routine.
    ''' StartBackOpening also derives dpTop and dpBottom from it.
    ''' </summary>
    Private CBNeckPt As Point2d
    ''' <summary>
    ''' Top of the opening on centre back, ButtonWidth + 1 below CBNeckPt. BackOpeningPt measures
    ''' every fraction pair from here.
    ''' </summary>
    Private dpTop As Point2d
    ''' <summary>
    ''' Bottom of the opening on centre back. It keeps the X of dpTop, and after StartBackOpening it
    ''' is at least 1 lower, so the depth BackOpeningPt uses is positive.
    ''' </summary>
    Private dpBottom As Point2d
    ''' <summary>
    ''' Half width of the opening box, at least 1. A horizontal fraction of 1 lands this far out
    ''' from centre back.
    ''' </summary>
    Private dHalfWidth As Double

    ''' <summary>
    ''' Draws the back neck from the centre back to BNeckPt, sets the neck length, and works out the
    ''' top, bottom and half width of the opening; the centre back runs from the neck to its top.
    ''' </summary>
    Private Sub StartBackOpening(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dpP1 As Point2d
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        ' CBNeckPt is refreshed on every call, so a value left by an earlier style does not carry
        ' into the box below.
        GetCbNeckPoint(CBNeckPt)

        ' The second arc point sits 0.5 out from centre back at centre back's own height, so the
        ' neck curve starts out near level before it runs to BNeckPt.
        dpP1.X = CBNeckPt.X + 0.5
        dpP1.Y = CBNeckPt.Y
        AddArcBP(CBNeckPt, dpP1, BNeckPt)
        ' The length is taken from the arc just drawn. gdpBNeckPt keeps a copy of the neck point,
        ' which DrawWideVeeBackStyle reads.
        gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
        gdpBNeckPt.X = BNeckPt.X
        gdpBNeckPt.Y = BNeckPt.Y

        dpTop.X = CBNeckPt.X
        ' Y falls going down the back, so the top sits ButtonWidth + 1 below the neck. With
        ' CBNeckPt.Y 16.5 and ButtonWidth 0.5 it is 15.
        dpTop.Y = CBNeckPt.Y - (udtSetting.ButtonWidth + 1)
        dpBottom.X = CBNeckPt.X
        dpBottom.Y = BackOpeningDepth(BackFinLength)
        ' Keeps the bottom at least 1 below the top. With a top of 15 and a depth of 14.5, the
        ' bottom moves to 14, so no opening is shallower than 1.
        If dpBottom.Y > dpTop.Y - 1 Then dpBottom.Y = dpTop.Y - 1
        ' Three quarters of the horizontal neck span plus BNeckWidth, and Abs lets BNeckPt lie on
        ' either side. A span of 3 with BNeckWidth 0.5 gives 2.75. A span of 0.4 with BNeckWidth 0
        ' gives 0.3, which the next line raises to 1.
        dHalfWidth = Math.Abs(BNeckPt.X - CBNeckPt.X) * 0.75 + udtSetting.BNeckWidth
        If dHalfWidth < 1 Then dHalfWidth = 1

        ' BClosure 0 draws the centre back above the opening as a plain line, and any other value
        ' draws it with DrawCB.
        If udtStyle.BClosure = 0 Then
            AddLineBP(CBNeckPt, dpTop)
        Else
            DrawCB(CBNeckPt, dpTop)
        End If
    End Sub

    ''' <summary>
    ''' Centre back level of the bottom of a back opening: Cb less the back neck depth, never less
    ''' than 3 deep and never within 1 of the finished back length.
    ''' </summary>
    Private Function BackOpeningDepth(ByVal BackFinLength As Double) As Double
        ' This test is checked first, so it wins over the minimum below. With Cb 17 and
        ' BackFinLength 5, a BNeckDepth of 14 gives 3, which is under 5, so the result is 6.
        If udtMeas.Cb - udtSetting.BNeckDepth < BackFinLength Then
            Return BackFinLength + 1
        ElseIf udtSetting.BNeckDepth < 3 Then
            Return udtMeas.Cb - 3
        Else
            ' In the usual case, Cb 17 and BNeckDepth 8 give 9.
            Return udtMeas.Cb - udtSetting.BNeckDepth
        End If
    End Function

    ''' <summary>
    ''' Maps a fraction pair to a point in the box StartBackOpening last stored, so it must run
    ''' after that call. Fractions outside 0 to 1 reach beyond the box, as the cowl, heart and wide
    ''' diamond use.
    ''' </summary>
    Private Function BackOpeningPt(ByVal dXFrac As Double, ByVal dYFrac As Double) As Point2d
        Dim P As Point2d
        ' With dpTop (0, 15), dpBottom (0, 9) and dHalfWidth 2.75, the pair (0.4, 0) gives (1.1,
        ' 15) and the pair (1, 1) gives (2.75, 9).
        P.X = dpTop.X + dXFrac * dHalfWidth
        ' A Y fraction of 0 is the top and 1 is the bottom, because the depth is subtracted going
        ' down.
        P.Y = dpTop.Y - dYFrac * (dpTop.Y - dpBottom.Y)
        Return P
    End Function

    ''' <summary>
    ''' Draws a straight edge between two fraction pairs of the current box.
    ''' </summary>
    Private Sub BackOpeningLine(ByVal dX0 As Double, ByVal dY0 As Double, ByVal dX1 As Double, ByVal dY1 As Double)
        AddLineBP(BackOpeningPt(dX0, dY0), BackOpeningPt(dX1, dY1))
    End Sub

    ''' <summary>
    ''' Draws an arc through three fraction pairs of the current box, passed in the order AddArcBP
    ''' takes its start, middle and end points.
    ''' </summary>
    Private Sub BackOpeningArc(ByVal dX0 As Double, ByVal dY0 As Double, ByVal dX1 As Double, ByVal dY1 As Double, ByVal dX2 As Double, ByVal dY2 As Double)
        AddArcBP(BackOpeningPt(dX0, dY0), BackOpeningPt(dX1, dY1), BackOpeningPt(dX2, dY2))
    End Sub

    Friend Sub DrawBackBellNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' The bell has a flat top out to 0.4 of the half width and a curve flaring to full
            ' width at the bottom. A flat bottom then runs back to centre back.
            BackOpeningLine(0, 0, 0.4, 0)
            BackOpeningArc(0.4, 0, 0.55, 0.6, 1, 1)
            BackOpeningLine(1, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackDoubleDiamondNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A zigzag touches full width at a quarter and three quarters of the depth and centre
            ' back at half depth, giving two diamonds stacked.
            BackOpeningLine(0, 0, 1, 0.25)
            BackOpeningLine(1, 0.25, 0, 0.5)
            BackOpeningLine(0, 0.5, 1, 0.75)
            BackOpeningLine(1, 0.75, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackDoubleKeyholeNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Two arcs, each bowing out to full width, meet on centre back at half depth.
            BackOpeningArc(0, 0, 1, 0.25, 0, 0.5)
            BackOpeningArc(0, 0.5, 1, 0.75, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackDoublePointedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Drawn like the double diamond, except that the middle turn stays 0.3 of the half
            ' width out instead of returning to centre back.
            BackOpeningLine(0, 0, 1, 0.25)
            BackOpeningLine(1, 0.25, 0.3, 0.5)
            BackOpeningLine(0.3, 0.5, 1, 0.75)
            BackOpeningLine(1, 0.75, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackDoubleTriangleNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Each half of the depth has a diagonal out to full width and a horizontal line back
            ' to centre back, giving two triangles stacked.
            BackOpeningLine(0, 0, 1, 0.5)
            BackOpeningLine(1, 0.5, 0, 0.5)
            BackOpeningLine(0, 0.5, 1, 1)
            BackOpeningLine(1, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackHeartNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Half a heart. The top arc starts 0.15 down on centre back and its middle point rises
            ' 0.05 of the depth above dpTop before it reaches full width at 0.35. A straight line
            ' then runs to the bottom on centre back.
            BackOpeningArc(0, 0.15, 0.6, -0.05, 1, 0.35)
            BackOpeningLine(1, 0.35, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackHexagonNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A half hexagon with flat top and bottom edges half the half width across and its
            ' widest point at half depth.
            BackOpeningLine(0, 0, 0.5, 0)
            BackOpeningLine(0.5, 0, 1, 0.5)
            BackOpeningLine(1, 0.5, 0.5, 1)
            BackOpeningLine(0.5, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackHorseshoeNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' One arc runs from the top through full width at half depth to 0.6 of the half width
            ' at the bottom, and a flat bottom closes it.
            BackOpeningArc(0, 0, 1, 0.5, 0.6, 1)
            BackOpeningLine(0.6, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackInvertedTriangleNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A flat top across the full half width, then one diagonal back to centre back at the
            ' bottom.
            BackOpeningLine(0, 0, 1, 0)
            BackOpeningLine(1, 0, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sailor back (GetCbNeckPoint drops its centre back by a third of Cb): the deep neck curve with
    ''' the knot marked at centre back.
    ''' </summary>
    Friend Sub DrawBackKnottedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dpP1 As Point2d
        Try
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)
            ' Draws no opening and does not call StartBackOpening, so dpTop, dpBottom and
            ' dHalfWidth keep their last values and BackFinLength is not read.
            GetCbNeckPoint(CBNeckPt)
            ' The middle arc point is 0.6 of the neck span out and 0.25 above centre back level.
            ' With a span of 3 it is 1.8 out.
            dpP1.X = CBNeckPt.X + Math.Abs(BNeckPt.X - CBNeckPt.X) * 0.6
            dpP1.Y = CBNeckPt.Y + 0.25
            AddArcBP(CBNeckPt, dpP1, BNeckPt)
            gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
            gdpBNeckPt.X = BNeckPt.X
            gdpBNeckPt.Y = BNeckPt.Y
            RectangleMarking(CBNeckPt)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' An open rectangle with the lacing holes marked down its edge.
    ''' </summary>
    Friend Sub DrawBackLacedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim iCntr As Integer
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A rectangle 0.6 of the half width wide. The holes sit outside it at 0.8.
            BackOpeningLine(0, 0, 0.6, 0)
            BackOpeningLine(0.6, 0, 0.6, 1)
            BackOpeningLine(0.6, 1, 0, 1)
            ' Four holes at one fifth to four fifths of the depth. With a depth of 6 they fall
            ' every 1.2.
            For iCntr = 1 To 4
                CircleMarking(BackOpeningPt(0.8, iCntr / 5))
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackOpenCowlNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' One arc reaching 1.3 of the half width at half depth, so the cowl bulges past the
            ' box.
            BackOpeningArc(0, 0, 1.3, 0.5, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackOpenScallopedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A box 0.8 wide whose outer side is two scallops, each bulging to 1.05 at a quarter
            ' and three quarters of the depth.
            BackOpeningLine(0, 0, 0.8, 0)
            BackOpeningArc(0.8, 0, 1.05, 0.25, 0.8, 0.5)
            BackOpeningArc(0.8, 0.5, 1.05, 0.75, 0.8, 1)
            BackOpeningLine(0.8, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackOpenSquareNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' The full box: across the top, down the outer side, and back along the bottom.
            BackOpeningLine(0, 0, 1, 0)
            BackOpeningLine(1, 0, 1, 1)
            BackOpeningLine(1, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackOvalNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' One arc from top to bottom through full width at half depth.
            BackOpeningArc(0, 0, 1, 0.5, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackPetalNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Two arcs meet at full width 0.6 down, and the lower one curves back to centre back
            ' at the bottom.
            BackOpeningArc(0, 0, 0.8, 0.25, 1, 0.6)
            BackOpeningArc(1, 0.6, 0.7, 0.9, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackPointedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' The top edge slopes only to 0.15 down at full width, then a long diagonal runs to
            ' the bottom on centre back.
            BackOpeningLine(0, 0, 1, 0.15)
            BackOpeningLine(1, 0.15, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackRoundedSquareNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A square with rounded outer corners, where each corner arc spans the outer quarter
            ' of the width and a quarter of the depth.
            BackOpeningLine(0, 0, 0.75, 0)
            BackOpeningArc(0.75, 0, 0.93, 0.07, 1, 0.25)
            BackOpeningLine(1, 0.25, 1, 0.75)
            BackOpeningArc(1, 0.75, 0.93, 0.93, 0.75, 1)
            BackOpeningLine(0.75, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackScallopedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Three arcs. The middle lobe reaches full width at half depth, and the other two turn
            ' at 0.8 of the half width.
            BackOpeningArc(0, 0, 0.9, 0.1, 0.8, 0.33)
            BackOpeningArc(0.8, 0.33, 1, 0.5, 0.8, 0.67)
            BackOpeningArc(0.8, 0.67, 0.9, 0.9, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackStarNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Half a star, with a side point at full width 0.38 down and a lower point at (0.65,
            ' 1). The last line meets centre back at 0.78 of the depth, not at the bottom.
            BackOpeningLine(0, 0, 0.3, 0.35)
            BackOpeningLine(0.3, 0.35, 1, 0.38)
            BackOpeningLine(1, 0.38, 0.45, 0.62)
            BackOpeningLine(0.45, 0.62, 0.65, 1)
            BackOpeningLine(0.65, 1, 0, 0.78)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackSweetheartNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' The upper arc starts 0.2 down on centre back and rises to the top at 0.55 of the
            ' half width. The lower arc then sweeps to the bottom.
            BackOpeningArc(0, 0.2, 0.55, 0, 1, 0.3)
            BackOpeningArc(1, 0.3, 0.75, 0.75, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackTeardropNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A straight upper side runs to (0.7, 0.55), then an arc rounds back to the bottom on
            ' centre back.
            BackOpeningLine(0, 0, 0.7, 0.55)
            BackOpeningArc(0.7, 0.55, 0.6, 0.9, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackTriangleNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' A diagonal from the top to the outer bottom corner, closed by the bottom line.
            BackOpeningLine(0, 0, 1, 1)
            BackOpeningLine(1, 1, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DrawBackWideDiamondNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Try
            StartBackOpening(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' The point reaches 1.5 times the half width at half depth. With a half width of 2 it
            ' is 3 out.
            BackOpeningLine(0, 0, 1.5, 0.5)
            BackOpeningLine(1.5, 0.5, 0, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A wide vee: a straight line from the shared back neck point down to the centre back at the
    ''' back opening depth.
    ''' </summary>
    Friend Sub DrawWideVeeBackStyle(ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dpVee As Point2d
        Try
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)
            GetCbNeckPoint(CBNeckPt)
            ' Only the X of CBNeckPt is used. The vee's low end takes BackOpeningDepth directly,
            ' without the ButtonWidth offset or the clearance of 1 that StartBackOpening applies.
            dpVee.X = CBNeckPt.X
            dpVee.Y = BackOpeningDepth(BackFinLength)
            ' gdpBNeckPt is read as already stored. In this module only StartBackOpening and
            ' DrawBackKnottedNeckline set it, and this routine does not.
            AddLineBP(gdpBNeckPt, dpVee)
            ' The neck length here is the straight distance. From (3, 16) to (0, 9) it is about
            ' 7.62.
            gdBNeckLength = LINELENGTH(gdpBNeckPt, dpVee)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
