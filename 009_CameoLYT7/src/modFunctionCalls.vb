' Wraps gActiveCAD drawing, editing and query calls so callers can pass Point2d values instead of
' separate coordinates. Each wrapper splits its points into X and Y and forwards them in the order
' the CAD call takes, with the first point before the second. The Boolean each call returns is
' kept in a local or dropped with Call, so every wrapper returns nothing.
Imports CADEngine.NET

Module modFunctionCalls

    ''' <summary>
    ''' The Add wrappers draw on whichever canvas gActiveCAD points at when they are called.
    ''' </summary>
    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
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

    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)
        ' MinWin and MaxWin are ByRef, so the caller's points receive whatever corner values the
        ' zoom query writes into X and Y.
        Call gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)
    End Sub

    Friend Sub GetPointBP(ByVal EHandle As Long, ByRef Index As Integer, ByRef dpP0 As Point2d)
        ' Index is ByRef but only read here, and is widened with CLng before the call.
        Call gActiveCAD.GetPoint(EHandle, CLng(Index), dpP0.X, dpP0.Y)
    End Sub

    Friend Sub MirrorSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal MakeCopy As Boolean)
        Dim bReturn As Boolean = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)
    End Sub

    Friend Sub RotateSelectedBP(ByVal dpP0 As Point2d, ByVal Rotation As Double)
        Call gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)
    End Sub

    Friend Sub SetSymbolScaleBP(ByVal EHandle As Long, ByVal dpScale As Point2d)
        Dim bSuccess As Boolean = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)
    End Sub

    Friend Sub CopySelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal NumCopies As Integer)
        ' NumCopies is widened to Long with CLng, and dpP0 and dpP1 go in as the two points of the
        ' copy.
        Call gActiveCAD.CopySelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, CLng(NumCopies))
    End Sub

    Friend Sub GetEntityExtentsBP(ByVal EHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)
        ' dpMin and dpMax reach the caller through ByRef, in the same way as in GetCurrentZoomBP.
        Dim bReturn As Boolean = gActiveCAD.GetEntityExtents(EHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)
    End Sub

    Friend Sub MoveSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub ScaleSelectedBP(ByVal RefPoint As Point2d, ByVal ScalePoint As Point2d)
        Dim bReturn As Boolean = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)
    End Sub

    Friend Sub SymbolPlaceBP(ByVal SymName As String, ByVal dpP0 As Point2d)
        Dim bReturn2 As Boolean = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)
    End Sub

End Module
