Option Strict Off
Option Explicit On
Imports CADEngine.NET
Imports CADEngine.NET.CADControl

Module modFunctionCalls

    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim bOK As Boolean
        Dim lEHandle As Long
        lEHandle = -1

        bOK = gActiveCAD.AddText(dpP0.x, dpP0.y, TextString)

        ' Last must come straight after AddText so that the handle belongs to the new text. That
        ' entity is then made current and given colText.
        gActiveCAD.Last(lEHandle)
        gActiveCAD.SetCurrentEntity(lEHandle)
        gActiveCAD.SetColor(lEHandle, modLayerConstants.colText)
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

End Module
