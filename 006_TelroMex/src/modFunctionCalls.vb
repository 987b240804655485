''' <summary>
''' Wrappers that unpack Point2d values into separate X and Y doubles and forward them to the CAD
''' control. Most calls go to the shared gActiveCAD control, so callers must point it at the right
''' drawing page first. Two symbol wrappers target gsDrawFrontCAD or gsDrawBackCAD directly, and
''' three geometry calls go through the CADControl type with no instance. Output points are passed
''' ByRef, so the coordinates the control writes land in the caller's point. Only BreakEntityBP,
''' FindEntityBP and FindArcInt hand a status back, and only the first two routines catch
''' exceptions, reporting them to GeneralError by method name.
''' </summary>
Module modFunctionCalls
    '----------------------------------------------------------
    ' Located in modObjectPainters
    '----------------------------------------------------------
    Friend Sub LocatePtArc(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d, Distance As Double, ByRef ReturnPt As modStructures.Point2d)

        Dim lStatus As Long

        Try
            ' dpP0 is passed a second time as the point measured from, so Distance is taken from
            ' the first of the three arc points.
            lStatus = CADEngine.NET.CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP0.X, dpP0.Y, Distance, ReturnPt.X, ReturnPt.Y)
        Catch ex As Exception
            ' Reflection supplies this routine's own name, so the error report names LocatePtArc
            ' without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' The engine's result comes back through iReturnVal rather than a function value; if the call
    ''' throws, iReturnVal keeps whatever the caller passed in and the error goes to GeneralError.
    ''' </summary>
    Friend Sub FindArcInt(LinePt1 As modStructures.Point2d, LinePt2 As modStructures.Point2d, ArcPt1 As modStructures.Point2d, ArcPt2 As modStructures.Point2d, ArcPt3 As modStructures.Point2d, ByRef Int1 As modStructures.Point2d, ByRef Int2 As modStructures.Point2d, ByRef iReturnVal As Long)

        Try
            iReturnVal = CADEngine.NET.CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, LinePt2.X, LinePt2.Y, ArcPt1.X, ArcPt1.Y, ArcPt2.X, ArcPt2.Y, ArcPt3.X, ArcPt3.Y, Int1.X, Int1.Y, Int2.X, Int2.Y)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    '-----------------------------------------------------------
    ' Located in modPatternBuilder.bas
    '-----------------------------------------------------------
    Friend Sub AddLineBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d)

        Dim bStatus As Boolean
        ' The Boolean result stays in a local, so this and most Add wrappers below give the caller
        ' no success status.
        bStatus = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub
    Friend Sub AddPointBP(dpP0 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)

    End Sub
    Friend Sub AddArcBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)

    End Sub
    Friend Sub AddCircleBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub
    Friend Sub AddParabolaBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AddParabola(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)

    End Sub
    Friend Sub AddSymbolBP(SymName As String, CenterPoint As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)

    End Sub
    Friend Sub AddTextBP(dpP0 As modStructures.Point2d, TextString As String)

        Dim bStatus As Boolean
        Dim lLastEnt As Long

        bStatus = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
        ' Last is read straight after AddText so the handle refers to the text just added, which
        ' is then made current and coloured with colMarking.
        gActiveCAD.Last(lLastEnt)
        gActiveCAD.SetCurrentEntity(lLastEnt)
        gActiveCAD.SetColor(lLastEnt, colMarking)

    End Sub
    Friend Sub AddDesignTextBP(dpP0 As modStructures.Point2d, TextString As String)

        Dim bStatus As Boolean

        ' Unlike AddTextBP, this text is neither made current nor recoloured, so it keeps the
        ' control's own colour.
        bStatus = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)

    End Sub
    Friend Sub AlignSelectedBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d, dpP3 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)

    End Sub
    ''' <summary>
    ''' Returns the control's Boolean unchanged, so the caller can tell whether the break happened.
    ''' </summary>
    Friend Function BreakEntityBP(EHandle As Long, dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d) As Boolean

        BreakEntityBP = gActiveCAD.BreakEntity(EHandle, dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Function
    Friend Sub CopySelectedBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, NumCopies As Integer)

        gActiveCAD.CopySelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, NumCopies)

    End Sub
    Friend Sub DuplicateWithTransformBP(EHandle As Long, dpTrans As modStructures.Point2d, dpScale As modStructures.Point2d, Rotation As Double)

        gActiveCAD.DuplicateEntityWithTransform(EHandle, dpTrans.X, dpTrans.Y, dpScale.X, dpScale.Y, Rotation)

    End Sub
    ''' <summary>
    ''' The control writes the entity's extents straight into the caller's dpMin and dpMax.
    ''' </summary>
    Friend Sub GetEntityExtentsBP(EHandle As Long, ByRef dpMin As modStructures.Point2d, ByRef dpMax As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.GetEntityExtents(EHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)

    End Sub
    ''' <summary>
    ''' dpP0 is only read here; the result is the handle FindEntity reports for that location.
    ''' </summary>
    Friend Function FindEntityBP(ByRef dpP0 As modStructures.Point2d) As Long

        FindEntityBP = gActiveCAD.FindEntity(dpP0.X, dpP0.Y)

    End Function
    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As modStructures.Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)

        ' The arc is the one whose handle is in the global glEHandle0, so callers must set
        ' glEHandle0 before asking for its centre, radius and angles.
        gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)

    End Sub
    Friend Sub GetCurrentZoomBP(ByRef MinWin As modStructures.Point2d, ByRef MaxWin As modStructures.Point2d)

        gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)

    End Sub
    Friend Sub GetPointBP(EHandle As Long, ByRef Index As Integer, ByRef dpP0 As modStructures.Point2d)

        gActiveCAD.GetPoint(EHandle, Index, dpP0.X, dpP0.Y)

    End Sub
    ''' <summary>
    ''' The distance is measured along the entity EHandle, starting from StartPt.
    ''' </summary>
    Friend Sub LocatePt(EHandle As Long, StartPt As modStructures.Point2d, dDistance As Double, ByRef dpReturn As modStructures.Point2d)

        gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub
    Friend Sub LocatePtLine(EHandle As Long, StartPt As modStructures.Point2d, EndPoint As modStructures.Point2d, dDistance As Double, ByRef dpReturn As modStructures.Point2d)

        Dim lStatus As Long = 0

        lStatus = EHandle
        ' The engine sees only the StartPt and EndPoint coordinates, with StartPt passed again as
        ' the point the distance is measured from; EHandle does not reach this call.
        lStatus = CADEngine.NET.CADControl.LocatePointAlongALine(StartPt.X, StartPt.Y, EndPoint.X, EndPoint.Y, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub
    Friend Sub MirrorSelectedBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, MakeCopy As Boolean)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)

    End Sub
    Friend Sub MoveSelectedBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub
    ''' <summary>
    ''' Matching uses a square tolerance: both axis gaps must be under 0.01. For example, (1.005,
    ''' 2.0) against (1.0, 2.009) gives gaps of 0.005 and 0.009, so the result is True, while a Y
    ''' gap of exactly 0.01 fails. When the points do not match, the result is left at its default
    ''' of False.
    ''' </summary>
    Friend Function PtIntersect(PointX As Double, PointY As Double, gdpFirstPoint As modStructures.Point2d) As Boolean

        Dim dX As Double = System.Math.Abs(PointX - gdpFirstPoint.X)
        Dim dY As Double = System.Math.Abs(PointY - gdpFirstPoint.Y)

        If dX < 0.01 And dY < 0.01 Then
            PtIntersect = True
        End If

    End Function
    Friend Sub RotateSelectedBP(dpP0 As modStructures.Point2d, Rotation As Double)

        gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)

    End Sub
    Friend Sub ScaleSelectedBP(RefPoint As modStructures.Point2d, ScalePoint As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)

    End Sub
    Friend Sub SelectWindowBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d)

        gActiveCAD.SelectWindow(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub
    Friend Sub SelectCrossingBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d)

        gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub
    Friend Sub SelectObjectBP(dpP0 As modStructures.Point2d)

        gActiveCAD.SelectObject(dpP0.X, dpP0.Y)

    End Sub
    ''' <summary>
    ''' The point's coordinates are written to the vertex at Index on entity EHandle, the setter
    ''' matching GetPointBP.
    ''' </summary>
    Friend Sub SetPointBP(EHandle As Long, Index As Integer, dpP0 As modStructures.Point2d)

        gActiveCAD.SetPoint(EHandle, Index, dpP0.X, dpP0.Y)

    End Sub
    Friend Sub SetSymbolScaleBP(EHandle As Long, dpScale As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)

    End Sub
    ''' <summary>
    ''' The symbol goes onto whichever control gActiveCAD currently holds.
    ''' </summary>
    Friend Sub SymbolPlaceBP(SymName As String, dpP0 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub
    ''' <summary>
    ''' The symbol always goes onto the front drawing page control, whatever gActiveCAD holds.
    ''' </summary>
    Friend Sub PlaceDrawingSymbolBP(SymName As String, dpP0 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gsDrawFrontCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub
    ''' <summary>
    ''' The symbol always goes onto the back drawing page control, whatever gActiveCAD holds.
    ''' </summary>
    Friend Sub PlaceBackDrawingSymbolBP(SymName As String, dpP0 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gsDrawBackCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

End Module
