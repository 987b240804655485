Option Strict Off
Option Explicit On
Imports CADEngine.NET
Imports CADEngine.NET.CADControl

Module modFunctionCalls

    ''' <summary>
    ''' Adds text in the marking colour. Use AddDesignTextBP for text that should keep the engine's
    ''' default colour.
    ''' </summary>
    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim iResult As Boolean
        Dim EHandle As Long

        iResult = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
        ' Last returns the handle of the newest entity, so this must run straight after AddText.
        ' Any entity added in between would be coloured instead of the text.
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    Friend Sub LocatePtArc(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal Distance As Double, ByRef ReturnPt As Point2d)
        'Draw point on specified distance along an arc. (Start Point,Center,End Ponit,Distance,Returned point)
        Try
            Dim iReturnVal As Long
            ' dpP0 is passed twice: as the arc start and as the point the distance is measured
            ' from. So Distance runs from the start point. The engine writes the result into
            ' ReturnPt's fields.
            iReturnVal = LocatePointAlongAnArc(dpP0.x, dpP0.y, dpP1.x, dpP1.y, dpP2.x, dpP2.y, dpP0.x, dpP0.y, Distance, ReturnPt.x, ReturnPt.y)
        Catch ex As Exception
            ' Errors are logged and not rethrown, so the caller sees no failure and ReturnPt may
            ' keep its earlier value.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub FindArcInt(ByVal LinePt1 As Point2d, ByVal LinePt2 As Point2d, ByVal ArcPt1 As Point2d, ByVal ArcPt2 As Point2d, ByVal ArcPt3 As Point2d, ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)
        Try
            ' This is called through the CADControl type rather than gActiveCAD, so it does not
            ' depend on which canvas is active.
            iReturnVal = CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, LinePt2.X, LinePt2.Y, ArcPt1.X, ArcPt1.Y, ArcPt2.X, ArcPt2.Y, ArcPt3.X, ArcPt3.Y, Int1.X, Int1.Y, Int2.X, Int2.Y)
        Catch ex As Exception
            Dim Name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Name, ex)
        End Try
    End Sub

    Friend Sub AddArcBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)

        'This routine draws an arc given a start, midpoint, and an endpoint

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)

    End Sub

    ''' <summary>
    ''' The line goes into whichever control gActiveCAD references at the moment of the call.
    ''' </summary>
    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        'This routine draws a line from point 0 to point 1

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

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

    ''' <summary>
    ''' Draws into gsDrawFrontCAD rather than gActiveCAD, so that control must be assigned before
    ''' this is called.
    ''' </summary>
    Friend Sub PlaceDrawingSymbolBP(ByVal SymName As String, ByVal dpP0 As Point2d)

        'this routine places the specified symbol
        Dim BoolValue As Boolean = False

        BoolValue = gsDrawFrontCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

    Friend Sub AddCircleBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub MoveSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        'this routine moves the selected entities from the first point to the second point
        Dim BoolValue As Boolean = False

        BoolValue = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

End Module
