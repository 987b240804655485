''' <summary>
''' Each wrapper splits Point2d values into the separate X and Y doubles the engine takes. Most act
''' on gActiveCAD, so it must refer to the intended drawing control before any call; the two
''' Place...DrawingSymbolBP routines act on the designer's front and back controls.
''' </summary>
Module modFunctionCalls
    ''' <summary>
    ''' Calls the engine's arc routine directly rather than through gActiveCAD. Any exception is
    ''' reported through GeneralError and not rethrown.
    ''' </summary>
    Friend Sub LocatePtArc(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d, Distance As Double, ByRef ReturnPt As modStructures.Point2d)

        Dim lStatus As Long

        Try
            ' dpP0 is passed twice, once as the arc's first point and again as the point the
            ' Distance is measured from. The located point lands in ReturnPt's fields.
            lStatus = CADEngine.NET.CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP0.X, dpP0.Y, Distance, ReturnPt.X, ReturnPt.Y)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a line from dpP0 to dpP1 to gActiveCAD. The engine's Boolean result stays local to this
    ''' routine.
    ''' </summary>
    Friend Sub AddLineBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub
    Friend Sub AddPointBP(dpP0 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)

    End Sub
    Friend Sub AddDesignTextBP(dpP0 As modStructures.Point2d, TextString As String)

        Dim bStatus As Boolean

        bStatus = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)

    End Sub
    ''' <summary>
    ''' The four points are handed to AlignSelected in pairs, in the order dpP0 through dpP3. Only
    ''' entities already selected in gActiveCAD are affected.
    ''' </summary>
    Friend Sub AlignSelectedBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d, dpP3 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)

    End Sub
    ''' <summary>
    ''' Returns the entity handle the engine finds at dpP0. The point is taken ByRef, but this
    ''' routine does not change it.
    ''' </summary>
    Friend Function FindEntityBP(ByRef dpP0 As modStructures.Point2d) As Long

        FindEntityBP = gActiveCAD.FindEntity(dpP0.X, dpP0.Y)

    End Function
    ''' <summary>
    ''' Reads the arc whose handle is in glEHandle0, not one passed in. The caller must therefore
    ''' set glEHandle0 first. The results come back through the ByRef arguments.
    ''' </summary>
    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As modStructures.Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)

        gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)

    End Sub
    ''' <summary>
    ''' Fills MinWin and MaxWin with the corners of gActiveCAD's current view.
    ''' </summary>
    Friend Sub GetCurrentZoomBP(ByRef MinWin As modStructures.Point2d, ByRef MaxWin As modStructures.Point2d)

        gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)

    End Sub
    ''' <summary>
    ''' Reads point number Index of entity EHandle into dpP0.
    ''' </summary>
    Friend Sub GetPointBP(EHandle As Long, ByRef Index As Integer, ByRef dpP0 As modStructures.Point2d)

        gActiveCAD.GetPoint(EHandle, Index, dpP0.X, dpP0.Y)

    End Sub
    ''' <summary>
    ''' Finds the point lying dDistance along entity EHandle from StartPt and stores it in dpReturn.
    ''' </summary>
    Friend Sub LocatePt(EHandle As Long, StartPt As modStructures.Point2d, dDistance As Double, ByRef dpReturn As modStructures.Point2d)

        gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub
    ''' <summary>
    ''' Mirrors the selection about the line dpP0–dpP1. MakeCopy is passed straight to the engine.
    ''' </summary>
    Friend Sub MirrorSelectedBP(dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, MakeCopy As Boolean)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)

    End Sub
    Friend Sub RotateSelectedBP(dpP0 As modStructures.Point2d, Rotation As Double)

        gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)

    End Sub
    ''' <summary>
    ''' Scales the selection about RefPoint, with ScalePoint as the engine's second point.
    ''' </summary>
    Friend Sub ScaleSelectedBP(RefPoint As modStructures.Point2d, ScalePoint As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)

    End Sub
    ''' <summary>
    ''' dpScale carries the symbol's X and Y scale factors, not a position.
    ''' </summary>
    Friend Sub SetSymbolScaleBP(EHandle As Long, dpScale As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)

    End Sub
    ''' <summary>
    ''' Places on gsDrawFrontCAD whatever control gActiveCAD names. PlaceBackDrawingSymbolBP does
    ''' the same for gsDrawBackCAD.
    ''' </summary>
    Friend Sub PlaceDrawingSymbolBP(SymName As String, dpP0 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gsDrawFrontCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub
    Friend Sub PlaceBackDrawingSymbolBP(SymName As String, dpP0 As modStructures.Point2d)

        Dim bStatus As Boolean
        bStatus = gsDrawBackCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

End Module
