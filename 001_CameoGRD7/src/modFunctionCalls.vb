Imports CADEngine.NET
Module modFunctionCalls

    Friend Sub GetPointBP(ByVal EHandle As Long, ByRef Index As Integer, ByRef dpP0 As Point2d)
        Call gActiveCAD.GetPoint(EHandle, CLng(Index), dpP0.X, dpP0.Y)
    End Sub

    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)
        Dim bReturn As Boolean = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
        Dim lEHandle As Long
        ' The colour step relies on the new text being the last entity on the canvas. Adding
        ' anything in between would recolour the wrong entity.
        gActiveCAD.Last(lEHandle)
        gActiveCAD.SetCurrentEntity(lEHandle)
        gActiveCAD.SetColor(lEHandle, udtText.TextColor)
    End Sub

    ''' <summary>
    ''' The Add wrappers draw on whichever canvas gActiveCAD points at when they are called.
    ''' </summary>
    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub LocatePt(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        Call gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)
    End Sub

    ''' <summary>
    ''' The parameter shadows the global gdpFirstPoint, so only the passed point is compared.
    ''' </summary>
    Friend Function PtIntersect(ByVal PointX As Double, ByVal PointY As Double, ByVal gdpFirstPoint As Point2d) As Boolean
        Dim XDist, YDist As Double
        XDist = Math.Abs(PointX - gdpFirstPoint.X)
        YDist = Math.Abs(PointY - gdpFirstPoint.Y)
        ' Each axis is tested separately, giving a square tolerance rather than a circular one.
        ' For example, (1.009, 2.009) against (1, 2) is a match, while (1.01, 2) is not.
        If XDist < 0.01 And YDist < 0.01 Then
            ' Any point outside the tolerance returns the Boolean default of False.
            PtIntersect = True
        End If
    End Function

    Friend Sub AddCircleBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub AddPointBP(ByVal dpP0 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)
    End Sub

    Friend Sub AddArcBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub

    Friend Sub AddSymbolBP(ByVal SymName As String, ByVal CenterPoint As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)
    End Sub

    Friend Sub SetSymbolScaleBP(ByVal EHandle As Long, ByVal dpScale As Point2d)
        Dim bSuccess As Boolean = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)
    End Sub

    Friend Sub SelectCrossingBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Call gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)
        Call gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)
    End Sub

    Friend Sub RotateSelectedBP(ByVal dpP0 As Point2d, ByVal Rotation As Double)
        Call gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)
    End Sub

    Friend Sub MirrorSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal MakeCopy As Boolean)
        Dim bReturn As Boolean = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)
    End Sub

    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long
        FindEntityBP = gActiveCAD.FindEntity(dpP0.X, dpP0.Y)
    End Function

End Module
