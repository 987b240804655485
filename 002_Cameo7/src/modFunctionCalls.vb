''' <summary>
''' Lets the rest of the program work with Point2d values instead of separate X and Y numbers by
''' unpacking each point into the coordinate arguments of a CAD engine call. Most wrappers act on
''' the drawing object held in gActiveCAD, so that global must be set before they run; LocatePtArc,
''' FindArcInt and LocatePtLine call shared routines on CADEngine.NET.CADControl instead. Results
''' come back through ByRef Point2d parameters whose X and Y are handed to the engine call. Only
''' LocatePtArc and FindArcInt catch exceptions and report them to GeneralError; the other wrappers
''' let exceptions reach their callers.
''' </summary>
Module modFunctionCalls
    ''' <summary>
    ''' dpP0's coordinates are passed twice, once in the first of the three arc-point slots and
    ''' again in the slot after the third arc point, so the same point fills both roles. ReturnPt is
    ''' ByRef so that any coordinates written into its X and Y reach the caller.
    ''' </summary>
    Friend Sub LocatePtArc(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal Distance As Double, ByRef ReturnPt As Point2d)
        'PURPOSE: Locate Pt Arc
        Try
            Dim iResult As Long

            iResult = CADEngine.NET.CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP0.X, dpP0.Y, Distance, ReturnPt.X, ReturnPt.Y)
        Catch ex As Exception
            Dim strProcName As String
            ' The name is looked up by reflection so GeneralError can report where the failure
            ' happened; the exception is not rethrown.
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works on the line through LinePt1 and LinePt2 and the arc through the three arc points, with
    ''' Int1 and Int2 passed in the result positions. iReturnVal is assigned only when the call
    ''' returns, so after an exception it still holds the caller's value and should be preset.
    ''' </summary>
    Friend Sub FindArcInt(ByVal LinePt1 As Point2d, ByVal LinePt2 As Point2d, ByVal ArcPt1 As Point2d, ByVal ArcPt2 As Point2d, ByVal ArcPt3 As Point2d, ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)
        'PURPOSE: Locate Pt LinePt1=Vector1, LinePt2 = Vector1
        Try
            iReturnVal = CADEngine.NET.CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, LinePt2.X, LinePt2.Y, ArcPt1.X, ArcPt1.Y, ArcPt2.X, ArcPt2.Y, ArcPt3.X, ArcPt3.Y, Int1.X, Int1.Y, Int2.X, Int2.Y)
        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub AddPointBP(ByVal dpP0 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)
    End Sub
    Friend Sub AddArcBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub
    Friend Sub AddCircleBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub AddParabolaBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.AddParabola(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub
    Friend Sub AddSymbolBP(ByVal SymName As String, ByVal CenterPoint As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)
    End Sub

    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim iResult As Boolean
        Dim EHandle As Long

        iResult = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
        ' EHandle starts at 0 and is handed to Last; SetCurrentEntity and SetColor then use
        ' whatever handle it holds, which gives that entity the colMarking colour. AddDesignTextBP
        ' adds text the same way but skips this recolouring.
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub
    Friend Sub AddDesignTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim iResult As Boolean

        iResult = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
    End Sub
    Friend Sub AlignSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)
    End Sub
    ''' <summary>
    ''' Unlike the other wrappers here, it passes BreakEntity's Boolean back so the caller can react
    ''' to a False result.
    ''' </summary>
    Friend Function BreakEntityBP(ByVal EHandle As Long, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d) As Boolean
        Dim iResult As Boolean

        iResult = gActiveCAD.BreakEntity(EHandle, dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

        Return iResult
    End Function
    Friend Sub CopySelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal NumCopies As Integer)
        gActiveCAD.CopySelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, NumCopies)
    End Sub
    Friend Sub DuplicateWithTransformBP(ByVal EHandle As Long, ByVal dpTrans As Point2d, ByVal dpScale As Point2d, ByVal Rotation As Double)
        gActiveCAD.DuplicateEntityWithTransform(EHandle, dpTrans.X, dpTrans.Y, dpScale.X, dpScale.Y, Rotation)
    End Sub
    Friend Sub GetEntityExtentsBP(ByVal EHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.GetEntityExtents(EHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)
    End Sub
    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long

        FindEntityBP = gActiveCAD.FindEntity(dpP0.X, dpP0.Y)

    End Function
    ''' <summary>
    ''' Takes the entity handle from the global glEHandle0 rather than from a parameter, so
    ''' glEHandle0 must refer to an arc before this is called; the four values come back through the
    ''' ByRef parameters.
    ''' </summary>
    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)
        gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)

    End Sub

    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)
        gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)

    End Sub

    Friend Sub GetPointBP(ByVal EHandle As Long, ByRef Index As Integer, ByRef dpP0 As Point2d)
        gActiveCAD.GetPoint(EHandle, Index, dpP0.X, dpP0.Y)
    End Sub
    Friend Sub LocatePt(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)
    End Sub
    ''' <summary>
    ''' StartPt is passed both as the segment start and again in the slot after EndPoint. The call
    ''' goes through CADControl on bare coordinates rather than through an entity in gActiveCAD as
    ''' LocatePt does.
    ''' </summary>
    Friend Sub LocatePtLine(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal EndPoint As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        Dim iResult As Long = 0

        iResult = CADEngine.NET.CADControl.LocatePointAlongALine(StartPt.X, StartPt.Y, EndPoint.X, EndPoint.Y, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)
    End Sub
    Friend Sub MirrorSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal MakeCopy As Boolean)
        Dim iResult As Boolean
        iResult = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)
    End Sub
    Friend Sub MoveSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    ''' <summary>
    ''' Returns True when (PointX, PointY) lies within 0.01 of gdpFirstPoint on both axes, which is
    ''' a square box rather than a radius. For example, (1.005, 2.0) against (1.0, 2.009) gives
    ''' deltas 0.005 and 0.009 and returns True, while a difference of exactly 0.01 fails the strict
    ''' less-than. Nothing else assigns the result, so a miss returns the Boolean default False.
    ''' </summary>
    Friend Function PtIntersect(ByVal PointX As Double, ByVal PointY As Double, ByVal gdpFirstPoint As Point2d) As Boolean
        Dim DeltaX As Double
        Dim DeltaY As Double

40:     DeltaX = Math.Abs(PointX - gdpFirstPoint.X)
50:     DeltaY = Math.Abs(PointY - gdpFirstPoint.Y)
60:     If (DeltaX < 0.01) And (DeltaY < 0.01) Then PtIntersect = True
    End Function
    Friend Sub RotateSelectedBP(ByVal dpP0 As Point2d, ByVal Rotation As Double)
        gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)
    End Sub
    Friend Sub ScaleSelectedBP(ByVal RefPoint As Point2d, ByVal ScalePoint As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)
    End Sub
    Friend Sub SelectWindowBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        gActiveCAD.SelectWindow(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub SelectCrossingBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub
    Friend Sub SelectObjectBP(ByVal dpP0 As Point2d)
        gActiveCAD.SelectObject(dpP0.X, dpP0.Y)
    End Sub
    Friend Sub SetPointBP(ByVal EHandle As Long, ByVal Index As Integer, ByVal dpP0 As Point2d)
        gActiveCAD.SetPoint(EHandle, Index, dpP0.X, dpP0.Y)
    End Sub
    Friend Sub SetSymbolScaleBP(ByVal EHandle As Long, ByVal dpScale As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)
    End Sub
    Friend Sub SymbolPlaceBP(ByVal SymName As String, ByVal dpP0 As Point2d)
        Dim iResult As Boolean

        iResult = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

End Module
