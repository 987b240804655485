' Thin wrappers that take Point2d values and split them into the separate X and Y numbers the CAD
' engine calls take, so the rest of the program can work in points. Most wrappers act on the
' drawing held in the global gActiveCAD from modGlobals, so gActiveCAD must be assigned before any
' of them runs. The arc, arc-intersection and line-distance helpers call methods on CADControl
' directly. Outputs are ByRef Point2d arguments whose X and Y go to the engine, or a Long or
' Boolean return value. Only the two arc helpers catch exceptions, and they report them through
' GeneralError; the others let failures reach the caller.
Imports CADEngine.NET
Module modFunctionCalls

#Region "Function Call Routines"
    ''' <summary>
    ''' dpP0 is passed twice: once as the first of the three arc points, and again in the slot just
    ''' before Distance. ReturnPt is ByRef, so the X and Y handed to the engine belong to the
    ''' caller's point.
    ''' </summary>
    Friend Sub LocatePtArc(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal Distance As Double, ByRef ReturnPt As Point2d)
        Try
            Dim lReturn As Long = CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP0.X, dpP0.Y, Distance, ReturnPt.X, ReturnPt.Y)
        Catch ex As Exception
            ' The method name is looked up at run time and sent with the exception to
            ' GeneralError. The exception is not rethrown, so the caller cannot tell from this sub
            ' that it failed.
            Dim sErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The line is given by two points and the arc by three. Both intersection points are ByRef,
    ''' and the engine's numeric result comes back in iReturnVal rather than as a function value.
    ''' </summary>
    Friend Sub FindArcInt(ByVal LinePt1 As Point2d, ByVal LinePt2 As Point2d, ByVal ArcPt1 As Point2d, ByVal ArcPt2 As Point2d, ByVal ArcPt3 As Point2d, ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)
        Try
            iReturnVal = CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, LinePt2.X, LinePt2.Y, ArcPt1.X, ArcPt1.Y, ArcPt2.X, ArcPt2.Y, ArcPt3.X, ArcPt3.Y, Int1.X, Int1.Y, Int2.X, Int2.Y)
        Catch ex As Exception
            ' The reporting matches LocatePtArc. If the call throws, iReturnVal is never assigned
            ' here, so it keeps whatever value the caller put in it.
            Dim Name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' From here down the wrappers use gActiveCAD without a Try block, so a Nothing gActiveCAD or
    ''' an engine exception goes straight to the caller.
    ''' </summary>
    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub AddPointBP(ByVal dpP0 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)
    End Sub
    Friend Sub AddArcBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub
    Friend Sub AddCircleBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub AddParabolaBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddParabola(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub
    Friend Sub AddSymbolBP(ByVal SymName As String, ByVal CenterPoint As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)
    End Sub
    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim bReturn As Boolean = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
        Dim lEHandle As Long
        ' Last fetches a handle right after the text is added, and that handle is then made
        ' current and coloured with udtText.TextColor. AddDesignTextBP differs from this sub only
        ' in leaving out these three calls.
        gActiveCAD.Last(lEHandle)
        gActiveCAD.SetCurrentEntity(lEHandle)
        gActiveCAD.SetColor(lEHandle, udtText.TextColor)
    End Sub
    Friend Sub AddDesignTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim bReturn As Boolean = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
    End Sub
    Friend Sub AlignSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)
    End Sub
    Friend Function BreakEntityBP(ByVal EHandle As Long, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d) As Boolean
        BreakEntityBP = gActiveCAD.BreakEntity(EHandle, dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Function
    Friend Sub CopySelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal NumCopies As Integer)
        ' CLng widens the Integer count to a Long before it is passed to the engine.
        Call gActiveCAD.CopySelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, CLng(NumCopies))
    End Sub
    Friend Sub DuplicateWithTransformBP(ByVal EHandle As Long, ByVal dpTrans As Point2d, ByVal dpScale As Point2d,
     ByVal Rotation As Double)
        Call gActiveCAD.DuplicateEntityWithTransform(EHandle, dpTrans.X, dpTrans.Y, dpScale.X, dpScale.Y, Rotation)
    End Sub
    Friend Sub GetEntityExtentsBP(ByVal EHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)
        Dim bReturn As Boolean = gActiveCAD.GetEntityExtents(EHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)
    End Sub
    ''' <summary>
    ''' Returns the engine's Long result for the point. dpP0 is ByRef, but only its X and Y are read
    ''' here.
    ''' </summary>
    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long
        FindEntityBP = gActiveCAD.FindEntity(dpP0.X, dpP0.Y)
    End Function
    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)
        ' The arc is not a parameter; its handle comes from the global glEHandle0, so callers must
        ' set glEHandle0 before calling this sub.
        Call gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)
    End Sub
    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)
        Call gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)
    End Sub
    Friend Sub GetPointBP(ByVal EHandle As Long, ByRef Index As Integer, ByRef dpP0 As Point2d)
        ' Index is converted with CLng before the call, so the engine receives a new Long value
        ' rather than the caller's variable.
        Call gActiveCAD.GetPoint(EHandle, CLng(Index), dpP0.X, dpP0.Y)
    End Sub
    Friend Sub LocatePt(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        ' Works on an existing entity by its handle, unlike LocatePtLine, which works from two
        ' bare points.
        Call gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)
    End Sub
    Friend Sub LocatePtLine(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal EndPoint As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        Dim lReturn As Long = 0
        ' Called on CADControl rather than on gActiveCAD. StartPt fills both the segment start and
        ' the slot before dDistance, the same pattern LocatePtArc uses with dpP0.
        lReturn = CADControl.LocatePointAlongALine(StartPt.X, StartPt.Y, EndPoint.X, EndPoint.Y, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)
    End Sub
    Friend Sub MirrorSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal MakeCopy As Boolean)
        Dim bReturn As Boolean = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)
    End Sub
    Friend Sub MoveSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    ''' <summary>
    ''' Returns True when both coordinates lie within 0.01 of gdpFirstPoint. Each axis is tested
    ''' separately, so the match area is a square rather than a circle. The parameter hides the
    ''' global of the same name, so the point compared is the one passed in. For a first point of
    ''' (5.0, 3.0), (5.005, 2.995) gives 0.005 on each axis and returns True, while (5.0, 3.02)
    ''' gives 0.02 on Y and returns False.
    ''' </summary>
    Friend Function PtIntersect(ByVal PointX As Double, ByVal PointY As Double, ByVal gdpFirstPoint As Point2d) As Boolean
        Dim XDist, YDist As Double
        XDist = Math.Abs(PointX - gdpFirstPoint.X)
        YDist = Math.Abs(PointY - gdpFirstPoint.Y)
        ' There is no Else branch, so the result stays at its default of False whenever either
        ' distance is 0.01 or more.
        If XDist < 0.01 And YDist < 0.01 Then
            PtIntersect = True
        End If
    End Function
    Friend Sub RotateSelectedBP(ByVal dpP0 As Point2d, ByVal Rotation As Double)
        Call gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)
    End Sub
    Friend Sub ScaleSelectedBP(ByVal RefPoint As Point2d, ByVal ScalePoint As Point2d)
        Dim bReturn As Boolean = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)
    End Sub
    Friend Sub SelectWindowBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Call gActiveCAD.SelectWindow(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub SelectCrossingBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Call gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub SelectObjectBP(ByVal dpP0 As Point2d)
        Call gActiveCAD.SelectObject(dpP0.X, dpP0.Y)
    End Sub
    Friend Sub SetPointBP(ByVal EHandle As Long, ByVal Index As Integer, ByVal dpP0 As Point2d)
        ' Index is widened with CLng, as in GetPointBP.
        Call gActiveCAD.SetPoint(EHandle, CLng(Index), dpP0.X, dpP0.Y)
    End Sub
    Friend Sub SetSymbolScaleBP(ByVal EHandle As Long, ByVal dpScale As Point2d)
        Dim bSuccess As Boolean = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)
    End Sub
    Friend Sub SymbolPlaceBP(ByVal SymName As String, ByVal dpP0 As Point2d)
        Dim bReturn2 As Boolean = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)
    End Sub
#End Region


End Module
