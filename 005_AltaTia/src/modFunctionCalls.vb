Imports CADEngine.NET

''' <summary>
''' Module of thin wrappers around the CAD control: each unpacks Point2d values into the separate X
''' and Y arguments the control expects. Most of them act on gActiveCAD, so that global must
''' reference a live control before any of them is called.
''' </summary>
Module modFunctionCalls

    ''' <summary>
    ''' dpP0 is passed both as the arc's first point and as the starting point of the measurement,
    ''' so Distance is measured along the arc from dpP0 through dpP1 towards dpP2.
    ''' </summary>
    Friend Sub LocatePtArc(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, _
                           ByVal Distance As Double, ByRef ReturnPt As Point2d)

        'routine locates a point along a specified arc entity

        Try
            'call into the dll
            Dim ipRes As Long = CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, _
                                                                 dpP0.X, dpP0.Y, Distance, ReturnPt.X, ReturnPt.Y)

        Catch ex As Exception
            ' GetCurrentMethod.Name gives this wrapper's own name, so the error report says which
            ' geometry call failed. The exception is handled here and not rethrown, so callers
            ' carry on.
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(msg, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The library's return value is handed back through iReturnVal rather than interpreted here.
    ''' If the call throws, iReturnVal is never assigned and keeps whatever the caller passed in.
    ''' </summary>
    Friend Sub FindArcInt(ByVal LinePt1 As Point2d, ByVal LinePt2 As Point2d, ByVal ArcPt1 As Point2d, ByVal ArcPt2 As Point2d, _
                          ByVal ArcPt3 As Point2d, ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)

        'this routine calculates the intersection(s) of an arc and a line

        Try

            'call into the DLL
            iReturnVal = CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, LinePt2.X, LinePt2.Y, _
                                                               ArcPt1.X, ArcPt1.Y, ArcPt2.X, ArcPt2.Y, ArcPt3.X, ArcPt3.Y, _
                                                               Int1.X, Int1.Y, Int2.X, Int2.Y)

        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(msg, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The line goes into whichever control gActiveCAD references at the moment of the call.
    ''' </summary>
    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        'This routine draws a line from point 0 to point 1

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub AddPointBP(ByVal dpP0 As Point2d)

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)

    End Sub

    Friend Sub AddArcBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)

        'This routine draws an arc given a start, midpoint, and an endpoint

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)

    End Sub

    Friend Sub AddCircleBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub AddParabolaBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddParabola(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)

    End Sub

    Friend Sub AddSymbolBP(ByVal SymName As String, ByVal CenterPoint As Point2d)

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)

    End Sub

    ''' <summary>
    ''' Unlike AddDesignTextBP, this also recolours the new text and, on some pages, resizes it.
    ''' </summary>
    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)

        'This routine draws a string of text at a location

        Dim BoolValue As Boolean = False
        ' Last writes the handle of the newest entity into this variable. The -1 starting value is
        ' what Handle holds if Last does not set it.
        Dim Handle As Long = -1

        BoolValue = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)

        'need to change the font color of the text that was just added
        Call gActiveCAD.Last(Handle)
        ' This must stay directly after AddText. Any entity added in between would make Last
        ' return that entity instead of the text.
        Call gActiveCAD.SetCurrentEntity(Handle)
        Call gActiveCAD.SetColor(Handle, colText)
        ' Only component flags 3 and 4 change the font size. For any other value the text keeps
        ' the control's current size.
        If giComponentFlag = 3 Then
            Call gActiveCAD.SetFontSize(Handle, mdThirdPageFontSize)
        ElseIf giComponentFlag = 4 Then
            Call gActiveCAD.SetFontSize(Handle, mdFourthPageFontSize)
        End If

    End Sub

    ''' <summary>
    ''' Plain text placement: colour and font size stay as the control's current settings.
    ''' </summary>
    Friend Sub AddDesignTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)

    End Sub

    Friend Sub AlignSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d)

        Dim BoolValue As Boolean = False

        'This routine aligns the selected entities from the first point to the second point.

        BoolValue = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)

    End Sub

    ''' <summary>
    ''' The result of BreakEntity is returned unchanged to the caller.
    ''' </summary>
    Friend Function BreakEntityBP(ByVal EHandle As Long, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d) As Boolean

        'This routine breaks the specified entity from dpP0 to dpP1
        BreakEntityBP = gActiveCAD.BreakEntity(EHandle, dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Function

    Friend Sub CopySelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal NumCopies As Integer)

        'this routine copies the entities selected from the first point to the second point
        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.CopySelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, NumCopies)

    End Sub

    Friend Sub DuplicateWithTransformBP(ByVal EHandle As Long, ByVal dpTrans As Point2d, _
                                        ByVal dpScale As Point2d, ByVal Rotation As Double)

        'this routine  will duplicate the passed entity and transform it based on the points passed in
        Dim iReturnValue As Long = gActiveCAD.DuplicateEntityWithTransform(EHandle, dpTrans.X, dpTrans.Y, dpScale.X, dpScale.Y, Rotation)

    End Sub

    Friend Sub GetEntityExtentsBP(ByVal EHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)

        Dim BoolValue As Boolean = False

        'this routine returns the boundary of the entity specified by the Ehandle
        BoolValue = gActiveCAD.GetEntityExtents(EHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)

    End Sub

    ''' <summary>
    ''' Returns the handle that FindEntity reports for the entity at dpP0.
    ''' </summary>
    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long

        Return gActiveCAD.FindEntity(dpP0.X, dpP0.Y)

    End Function

    ''' <summary>
    ''' This always reads the arc whose handle is in glEHandle0, not one passed in, so glEHandle0
    ''' must be set to an arc entity first.
    ''' </summary>
    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As modStructures.Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)

        gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)

    End Sub

    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)

        'Routine gets the values for the current zoom of the window

        gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)

    End Sub

    Friend Sub GetPointBP(ByVal EHandle As Long, ByRef Index As Integer, ByRef dpP0 As Point2d)

        'this routine will return, in meters, the requested point of the specified entity

        gActiveCAD.GetPoint(EHandle, Index, dpP0.X, dpP0.Y)

    End Sub

    ''' <summary>
    ''' Works on an existing entity by handle. LocatePtLine below needs no entity, only two end
    ''' points.
    ''' </summary>
    Friend Sub LocatePt(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)

        'this routine locates a point, starting at 2d.StartPt, 2d.dDistance away from starting point

        Call gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub

    Friend Sub LocatePtLine(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal EndPoint As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)

        'this routine locates a point, starting at dpP0, dDistance away from starting point

        'call into the DLL
        Dim ipRes As Long = 0
        ' StartPt is passed both as the line's first end point and as the measuring origin, so
        ' dDistance is measured from StartPt towards EndPoint.
        ipRes = CADControl.LocatePointAlongALine(StartPt.X, StartPt.Y, EndPoint.X, EndPoint.Y, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub

    Friend Sub MirrorSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal MakeCopy As Boolean)

        'this routine mirrors the selected entities around the line defined by pts(0) & pt(1)
        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)

    End Sub

    Friend Sub MoveSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        'this routine moves the selected entities from the first point to the second point
        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    ''' <summary>
    ''' Each axis is tested separately, so the match area is a square of side 0.02 around the point,
    ''' not a circle. For example, (1.005, 2.0) against (1.0, 2.009) matches, while an X difference
    ''' of exactly 0.01 does not, because the test is strict. When the test fails the function
    ''' returns the default False.
    ''' </summary>
    Friend Function PtIntersect(ByVal PointX As Double, ByVal PointY As Double, ByVal gdpFirstPoint As Point2d) As Boolean

        'Routine checks whether the given point is within 0.01 of the designated first point.
        Dim DiffX As Double = 0
        Dim DiffY As Double = 0

        DiffX = Math.Abs(PointX - gdpFirstPoint.X)
        DiffY = Math.Abs(PointY - gdpFirstPoint.Y)
        If DiffX < 0.01 And DiffY < 0.01 Then PtIntersect = True

    End Function

    ''' <summary>
    ''' gdRAngle and gd45Angle from modGlobals are already in radians and can be passed directly.
    ''' </summary>
    Friend Sub RotateSelectedBP(ByVal dpP0 As Point2d, ByVal Rotation As Double)

        'this routine rotates the selected entities CounterClockwise about the specified point and angle in radians
        gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)

    End Sub

    ''' <summary>
    ''' ScalePoint's X and Y are passed as two separate values rather than one uniform factor.
    ''' </summary>
    Friend Sub ScaleSelectedBP(ByVal RefPoint As Point2d, ByVal ScalePoint As Point2d)

        'This routine scales the selected entities given a reference point and a scale
        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)

    End Sub

    Friend Sub SelectWindowBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        'This routine selects everything within the window area defined by dpP0 & dpP1
        gActiveCAD.SelectWindow(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub SelectCrossingBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        'This routine selects everything within and crossing the window areas by dpP0 & dpP1
        gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub SelectObjectBP(ByVal dpP0 As Point2d)

        'This routine selects the object at the point WorldX, WorldY
        gActiveCAD.SelectObject(dpP0.X, dpP0.Y)

    End Sub

    Friend Sub SetPointBP(ByVal EHandle As Long, ByVal Index As Integer, ByVal dpP0 As Point2d)

        'this routine will set the requested point of the specified entity to 2d.dpP0
        gActiveCAD.SetPoint(EHandle, Index, dpP0.X, dpP0.Y)

    End Sub

    Friend Sub SetSymbolScaleBP(ByVal EHandle As Long, ByVal dpScale As Point2d)


        'This routine scales the selected entity based on the scale point
        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)

    End Sub

    Friend Sub SymbolPlaceBP(ByVal SymName As String, ByVal dpP0 As Point2d)

        'this routine places the specified symbol
        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

    ''' <summary>
    ''' Draws into gsDrawFrontCAD rather than gActiveCAD, so that control must be assigned before
    ''' this is called.
    ''' </summary>
    Friend Sub PlaceDrawingSymbolBP(ByVal SymName As String, ByVal dpP0 As Point2d)

        'this routine places the specified symbol
        Dim BoolValue As Boolean = False

        BoolValue = gsDrawFrontCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

    ''' <summary>
    ''' Draws into gsDrawBackCAD rather than gActiveCAD, so that control must be assigned before
    ''' this is called.
    ''' </summary>
    Friend Sub PlaceBackDrawingSymbolBP(ByVal SymName As String, ByVal dpP0 As Point2d)

        'this routine places the specified symbol
        Dim BoolValue As Boolean = False

        BoolValue = gsDrawBackCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

End Module
