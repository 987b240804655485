Partial Module modFunctionCalls

    ''' <summary>
    ''' A guide is a plain line drawn with the layer, colour and width the caller set (layer 22).
    ''' </summary>
    Friend Sub AddGuideLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim bReturn As Boolean = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    ''' <summary>
    ''' Places a piece in the pattern preview (gPatternsCAD) rather than in the layout.
    ''' </summary>
    Friend Sub PlacePreviewSymbolBP(ByVal SymName As String, ByVal dpP0 As Point2d)
        Dim bReturn As Boolean = gPatternsCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)
    End Sub

End Module
