' Thin wrappers that unpack Point2d values into separate x/y arguments for the CAD control in
' gActiveCAD, the front and back drawing controls gsDrawFrontCAD and gsDrawBackCAD, and standalone
' geometry functions. Results come back to callers through ByRef Point2d fields, or through a
' returned value in the few Functions. Most wrappers store the control's Boolean result in a local
' and discard it, so a failed operation goes unreported. Only LocatePtArc and FindArcInt catch
' exceptions, reporting them through GeneralError with the current method's name. Option Strict
' Off lets implicit narrowing conversions compile in this module.
Option Strict Off
Option Explicit On

Imports CADEngine.NET.CADControl

Module modFunctionCalls

#Region "Autocad Functions"

    Friend Sub LocatePtArc(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal Distance As Double, ByRef ReturnPt As Point2d)
        'Draw point on specified distance along an arc. (Start Point,Center,End Ponit,Distance,Returned point)
        Try
            Dim iReturnVal As Long
            ' The start point is passed twice, as the arc's first point and as the point the
            ' distance is measured from. The computed point is written into ReturnPt's fields, and
            ' the return code is not checked.
            iReturnVal = LocatePointAlongAnArc(dpP0.x, dpP0.y, dpP1.x, dpP1.y, dpP2.x, dpP2.y, dpP0.x, dpP0.y, Distance, ReturnPt.x, ReturnPt.y)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub FindArcInt(ByVal LinePt1 As Point2d, ByVal LinePt2 As Point2d, ByVal ArcPt1 As Point2d, ByVal ArcPt2 As Point2d, ByVal ArcPt3 As Point2d, ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)
        Try
            ' The engine's return value goes back to the caller through iReturnVal, and both
            ' candidate intersections are written into Int1 and Int2. If an exception is caught,
            ' iReturnVal keeps whatever value the caller passed in.
            iReturnVal = ComputeLineArcIntersection( _
            LinePt1.x, LinePt1.y, LinePt2.x, LinePt2.y, ArcPt1.x, ArcPt1.y, _
            ArcPt2.x, ArcPt2.y, ArcPt3.x, ArcPt3.y, _
            Int1.x, Int1.y, Int2.x, Int2.y)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bOK As Boolean
        ' The Boolean result stays in bOK and is never returned, so callers cannot tell whether
        ' the line was added.
        bOK = gActiveCAD.AddLine(dpP0.x, dpP0.y, dpP1.x, dpP1.y)
    End Sub

    Friend Sub AddPointBP(ByVal dpP0 As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.AddPoint(dpP0.x, dpP0.y)
    End Sub

    Friend Sub AddArcBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.AddArc(dpP0.x, dpP0.y, dpP1.x, dpP1.y, dpP2.x, dpP2.y)
    End Sub

    Friend Sub AddCircleBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.AddCircle(dpP0.x, dpP0.y, dpP1.x, dpP1.y)
    End Sub

    Friend Sub AddParabolaBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.AddParabola(dpP0.x, dpP0.y, dpP1.x, dpP1.y, dpP2.x, dpP2.y)
    End Sub

    Friend Sub AddSymbolBP(ByVal SymName As String, ByVal CenterPoint As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.AddSymbol(SymName, CenterPoint.x, CenterPoint.y)
    End Sub

    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim bOK As Boolean
        Dim lEHandle As Long
        lEHandle = -1

        bOK = gActiveCAD.AddText(dpP0.x, dpP0.y, TextString)

        ' Last returns the handle of the newest entity, which is the text just added. That entity
        ' is made current and given the colText color.
        gActiveCAD.Last(lEHandle)
        gActiveCAD.SetCurrentEntity(lEHandle)
        gActiveCAD.SetColor(lEHandle, modLayerConstants.colText)
    End Sub

    Friend Sub AddDesignTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim bOK As Boolean
        ' Unlike AddTextBP, this adds the text without making it current or recoloring it.
        bOK = gActiveCAD.AddText(dpP0.x, dpP0.y, TextString)
    End Sub

    Friend Sub AlignSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.AlignSelected(dpP0.x, dpP0.y, dpP1.x, dpP1.y, dpP2.x, dpP2.y, dpP3.x, dpP3.y)
    End Sub

    Friend Function BreakEntityBP(ByVal EHandle As Long, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d) As Boolean
        ' This wrapper returns the control's result, so callers can check whether the break
        ' succeeded.
        BreakEntityBP = gActiveCAD.BreakEntity(EHandle, dpP0.x, dpP0.y, dpP1.x, dpP1.y)
    End Function

    Friend Sub CopySelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal NumCopies As Integer)
        Dim bOK As Boolean
        bOK = gActiveCAD.CopySelected(dpP0.x, dpP0.y, dpP1.x, dpP1.y, NumCopies)
    End Sub

    Friend Sub DuplicateWithTransformBP(ByVal EHandle As Long, ByVal dpTrans As Point2d, ByVal dpScale As Point2d, ByVal Rotation As Double)
        Dim lhandle As Long
        ' The handle of the new copy stays in a local and is not returned to the caller.
        lhandle = gActiveCAD.DuplicateEntityWithTransform(EHandle, dpTrans.x, dpTrans.y, dpScale.x, dpScale.y, Rotation)
    End Sub

    Friend Sub GetEntityExtentsBP(ByVal EHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.GetEntityExtents(EHandle, dpMin.x, dpMin.y, dpMax.x, dpMax.y)
    End Sub

    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long
        FindEntityBP = gActiveCAD.FindEntity(dpP0.x, dpP0.y)
    End Function

    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)
        ' Reads the arc identified by the global glEHandle0 rather than by a parameter, so callers
        ' must set glEHandle0 first.
        gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.x, ArcCenterPoint.y, ArcRadius, ArcStartAngle, ArcSpanAngle)
    End Sub

    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)
        gActiveCAD.GetCurrentZoom(MinWin.x, MinWin.y, MaxWin.x, MaxWin.y)
    End Sub

    Friend Sub GetPointBP(ByVal EHandle As Long, ByRef Index As Integer, ByRef dpP0 As Point2d)
        gActiveCAD.GetPoint(EHandle, Index, dpP0.x, dpP0.y)
    End Sub

    Friend Sub LocatePt(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        ' The located point is written straight into dpReturn's fields.
        gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.x, StartPt.y, dDistance, dpReturn.x, dpReturn.y)
    End Sub

    Friend Sub LocatePtLine(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal EndPoint As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        Dim lReturn As Long
        lReturn = 0
        ' Measures dDistance along the straight line from StartPt toward EndPoint, passing StartPt
        ' again as the reference point.
        lReturn = LocatePointAlongALine(StartPt.x, StartPt.y, EndPoint.x, EndPoint.y, StartPt.x, StartPt.y, dDistance, dpReturn.x, dpReturn.y)
    End Sub

    Friend Sub MirrorSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal MakeCopy As Boolean)
        Dim bOK As Boolean
        bOK = gActiveCAD.MirrorSelected(dpP0.x, dpP0.y, dpP1.x, dpP1.y, MakeCopy)
    End Sub

    Friend Sub MoveSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.MoveSelected(dpP0.x, dpP0.y, dpP1.x, dpP1.y)
    End Sub

    Friend Function PtIntersect(ByVal PointX As Double, ByVal PointY As Double, ByVal gdpFirstPoint As Point2d) As Boolean
        Dim dDeltaX As Double
        Dim dDeltaY As Double
        dDeltaX = 0
        dDeltaY = 0

        dDeltaX = Math.Abs(PointX - gdpFirstPoint.x)
        dDeltaY = Math.Abs(PointY - gdpFirstPoint.y)

        ' Two points match when each coordinate differs by less than 0.01. For example, (1.005, 2)
        ' against (1, 2.009) gives deltas 0.005 and 0.009, so the result is True. A delta of
        ' exactly 0.01 fails the strict test, and the function then returns its default of False.
        If dDeltaX < 0.01 And dDeltaY < 0.01 Then PtIntersect = True
    End Function

    Friend Sub RotateSelectedBP(ByVal dpP0 As Point2d, ByVal Rotation As Double)
        gActiveCAD.RotateSelected(dpP0.x, dpP0.y, Rotation)  'Global Variable is in Rads.
    End Sub

    Friend Sub ScaleSelectedBP(ByVal RefPoint As Point2d, ByVal ScalePoint As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.ScaleSelected(RefPoint.x, RefPoint.y, ScalePoint.x, ScalePoint.y)
    End Sub

    Friend Sub SelectWindowBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        gActiveCAD.SelectWindow(dpP0.x, dpP0.y, dpP1.x, dpP1.y)
    End Sub

    Friend Sub SelectCrossingBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        gActiveCAD.SelectCrossing(dpP0.x, dpP0.y, dpP1.x, dpP1.y)
    End Sub

    Friend Sub SelectObjectBP(ByVal dpP0 As Point2d)
        gActiveCAD.SelectObject(dpP0.x, dpP0.y)
    End Sub

    Friend Sub SetPointBP(ByVal EHandle As Long, ByVal Index As Integer, ByVal dpP0 As Point2d)
        gActiveCAD.SetPoint(EHandle, Index, dpP0.x, dpP0.y)
    End Sub

    Friend Sub SetSymbolScaleBP(ByVal EHandle As Long, ByVal dpScale As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.SetSymScale(EHandle, dpScale.x, dpScale.y)
    End Sub

    Friend Sub SymbolPlaceBP(ByVal SymName As String, ByVal dpP0 As Point2d)
        Dim bOK As Boolean
        bOK = gActiveCAD.SymbolPlace(SymName, dpP0.x, dpP0.y)
    End Sub

    Friend Sub PlaceDrawingSymbolBP(ByVal SymName As String, ByVal dpP0 As Point2d)
        Dim bOK As Boolean
        ' Places the symbol on the front drawing control instead of gActiveCAD. The next wrapper
        ' does the same for the back control.
        bOK = gsDrawFrontCAD.SymbolPlace(SymName, dpP0.x, dpP0.y)
    End Sub

    Friend Sub PlaceBackDrawingSymbolBP(ByVal SymName As String, ByVal dpP0 As Point2d)
        Dim bOK As Boolean
        bOK = gsDrawBackCAD.SymbolPlace(SymName, dpP0.x, dpP0.y)
    End Sub

#End Region
    '=================================================================================

End Module
