''' <summary>
''' Saves the current style as a pattern file plus front and back technical-drawing files, after
''' normalizing the layers and colors of the active drawing. SavePatterns calls ChangeCameoLayers
''' first, then saves CADAll as a .pat file, then purges and saves CAD2 and CAD3 as .tdr views. Each
''' layer pass works the same way: set a selection filter, turn it on, select all, walk the
''' selection with FirstSelected/NextSelected setting layer and color, then clear the filter and
''' deselect. ChangeSelectedLayer and ChangeSleeveLayers run that pass once for a single layer.
''' Preview mode is switched off during the edits and switched back on at the end.
''' </summary>
Module modSaveFiles
    ''' <summary>
    ''' Result of the most recent SaveLAS call; each save in SavePatterns overwrites it.
    ''' </summary>
    Private bReturnVal As Boolean = False
    Private sPatternFile As String = ""
    Private sPatternFilePath As String = ""
    Private sTitle As String = ""
    Private iResponse As Integer = 0
    Private sMsg As String = ""
    Friend Sub SavePatterns()
        Dim sFileName As String = ""
        Dim sPath As String = ""
        Dim sFilePath As String = ""
        '
        Call GetReportsFilePath("Tech Drawing", sPath, sFilePath)
        '
        Try
            Dim sFolderName As String = GetGarmentTypeForSave(giGarmentType)

            ' The folder name is inserted between fixed segments, so a folder name such as Dresses
            ' gives gsSystemPath & "\Patterns\Women\Dresses\"; the trailing backslash matters
            ' because the file name is appended directly.
            sPatternFilePath = gsSystemPath & "\Patterns\Women\" & sFolderName & "\"
            ' Recorded before any save runs, so it changes even when the saves later fail.
            udtGlobal.LastSavePath = sPatternFilePath

            ' Must run before SaveLAS so the saved pattern file carries the remapped layers and
            ' colors.
            Call ChangeCameoLayers()

            sPatternFile = sPatternFilePath & udtStyle.StyleName & ".pat"
            bReturnVal = CADAll.SaveLAS(sPatternFile)
            If bReturnVal Then
                ' Set only when the pattern file itself saved, whatever happens to the two view
                ' files afterwards.
                gbTorsoFile = True
            End If
            ' Combined with And after each view save; since each SaveLAS runs before the And, all
            ' three saves are attempted even after one fails.
            Dim bAllSaved As Boolean = bReturnVal
            '
            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()
            '
            sFileName = udtStyle.StyleName & "_FrontView" & ".tdr"
            ' sFilePath comes from GetReportsFilePath for "Tech Drawing"; a style named A1 gives
            ' A1_FrontView.tdr in that folder.
            bReturnVal = CAD2.SaveLAS(sFilePath & sFileName)
            bAllSaved = bAllSaved And bReturnVal
            sFileName = udtStyle.StyleName & "_BackView" & ".tdr"
            bReturnVal = CAD3.SaveLAS(sFilePath & sFileName)
            bAllSaved = bAllSaved And bReturnVal
            ' On any failure the sub leaves before clearing the views, so CAD2 and CAD3 keep their
            ' content and gbPatternsSaved and OpenStyleName stay unchanged.
            If Not bAllSaved Then
                sTitle = "Save Patterns"
                sMsg = "The pattern files could not be saved."
                MsgBox(sMsg, MsgBoxStyle.Exclamation, sTitle)
                Exit Sub
            End If
            ' Only after every save succeeded are both view drawings cleared and the symbol files
            ' reloaded.
            CAD2.ClearDrawing()
            CAD3.ClearDrawing()
            Call LoadDrawingSymbolFiles()
            gbPatternsSaved = True
            '
            udtGlobal.OpenStyleName = udtStyle.StyleName
            ' Persists the saved style as the open style.
            Call UpdateSettings()
            '
        Catch ex As Exception
            ' The error is reported under this method's own name; no success flag is set on this
            ' path.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
            Exit Sub
        End Try
        '
    End Sub
    ''' <summary>
    ''' Remaps layers and colors in the active drawing through a fixed sequence of filtered passes;
    ''' later passes override earlier ones, so their order decides each entity's final layer.
    ''' </summary>
    Friend Sub ChangeCameoLayers()
        '
        Dim bResult As Boolean = False
        ' Receives each selected entity handle from FirstSelected and NextSelected.
        Dim lEntity As Long = -1
        '
        ' *** set all lines to layer 14
        ' *** set all lines with color seams to the boundary layer/color
        ' *** set all markings to internals
        ' *** set all symbols to new layer and color
        ' *** set all notches to new layer and color
        ' *** set all darts to new layers and colors
        ' *** set all grainlines to new color layer
        ' *** set all centerlines to layer 14 and Sew color
        ' *** set all text to new layer and color
        '
        gActiveCAD.SetPreviewMode(False)

        bResult = gActiveCAD.SelectAll()
        ' The explode on CADAll runs only when the select-all on the active drawing reports
        ' success.
        If bResult Then CADAll.ExplodeTool()
        CADAll.UnloadUnusedSymbolDefinitions()
        Call CADAll.PurgeErased()
        '
        bResult = gActiveCAD.DeSelectAll()
        ' First pass puts every entity on layer 14; the color passes below then move their matches
        ' off it.
        bResult = gActiveCAD.SelectAll()
        bResult = gActiveCAD.FirstSelected(lEntity)
        ' FirstSelected returns False when nothing is selected, so an empty selection skips the
        ' loop.
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 14)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        '
        ' *** set all Boundary lines to layer 1
        '
        bResult = gActiveCAD.DeSelectAll()
        bResult = gActiveCAD.DeSelectAll()
        ' Filtered on the seam color in the third argument, with -1 in the other positions.
        bResult = gActiveCAD.SetSelectionFilter(-1, -1, colSeams, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            ' Seam-colored entities leave layer 14 for layer 1 and take the boundary color.
            gActiveCAD.SetLayer(lEntity, 1)
            gActiveCAD.SetColor(lEntity, colBoundary)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        '
        ' *** set all markings to layer 8
        '
        bResult = gActiveCAD.DeSelectAll()
        ' Marking-colored entities go to layer 8 with the internal-line color.
        bResult = gActiveCAD.SetSelectionFilter(-1, -1, colMarking, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 8)
            gActiveCAD.SetColor(lEntity, colInternalLine)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        '
        ' *** set all symbols to layer 16
        '
        bResult = gActiveCAD.DeSelectAll()
        ' Symbol-colored entities go to layer 16.
        bResult = gActiveCAD.SetSelectionFilter(-1, -1, colSymbol, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 16)
            gActiveCAD.SetColor(lEntity, colSymbols)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        '
        ' *** set all notches to layer 4
        '
        bResult = gActiveCAD.DeSelectAll()
        ' Notch-colored entities go to layer 4.
        bResult = gActiveCAD.SetSelectionFilter(-1, -1, colNotch, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 4)
            gActiveCAD.SetColor(lEntity, colNotches)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        '
        ' *** set all dart legs to layer 40
        '
        bResult = gActiveCAD.DeSelectAll()
        ' Dart-colored entities go to layer 40 with the dart-leg color.
        bResult = gActiveCAD.SetSelectionFilter(-1, -1, colDart, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 40)
            gActiveCAD.SetColor(lEntity, colDartLeg)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()
        '
        ' *** set all grainlines to layer 7
        '
        bResult = gActiveCAD.DeSelectAll()
        ' Grain-colored entities go to layer 7.
        bResult = gActiveCAD.SetSelectionFilter(-1, -1, colGrain, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 7)
            gActiveCAD.SetColor(lEntity, colGrainline)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        '
        ' *** set all centerlines to layer 14
        '
        bResult = gActiveCAD.DeSelectAll()
        ' Centerline-colored entities stay on layer 14 but take the sew-line color.
        bResult = gActiveCAD.SetSelectionFilter(-1, -1, colCenters, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 14)
            gActiveCAD.SetColor(lEntity, colSewLine)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        '
        ' *** set all text to layer 15
        '
        bResult = gActiveCAD.DeSelectAll()
        ' Only the first argument is set here, unlike the color passes; the comment above ties
        ' this pass to text.
        bResult = gActiveCAD.SetSelectionFilter(7, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, 15)
            gActiveCAD.SetColor(lEntity, colText)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        '
        ' *** set all entities on layer 14 to the sew line color
        '
        bResult = gActiveCAD.DeSelectAll()
        ' The second argument selects by layer, so this catches everything still on layer 14 after
        ' all remaps, including entities no color filter matched, and gives it the sew-line color;
        ' it must stay last.
        bResult = gActiveCAD.SetSelectionFilter(-1, 14, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bResult = gActiveCAD.SelectAll()
        '
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetColor(lEntity, colSewLine)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        '
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()
        '
        Call gActiveCAD.ZoomAllTool()
        gActiveCAD.SetPreviewMode(True)
    End Sub
    ''' <summary>
    ''' Moves every entity on lLayerNum to lNewLayer and gives it lNewColor, in one filtered pass.
    ''' </summary>
    Friend Sub ChangeSelectedLayer(ByVal lLayerNum As Integer, ByVal lNewLayer As Integer, ByVal lNewColor As System.Drawing.Color)
        '
        ' *** make all sleeve pieces the same color
        '
        Dim bResult As Boolean = False
        Dim lEntity As Long
        '
        gActiveCAD.SetPreviewMode(False)

        bResult = gActiveCAD.DeSelectAll()
        bResult = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)

        bResult = gActiveCAD.SelectAll()
        ' The SelectAll result is not checked; a False from FirstSelected ends the loop.
        bResult = gActiveCAD.FirstSelected(lEntity)
        Do While bResult
            gActiveCAD.SetLayer(lEntity, lNewLayer)
            gActiveCAD.SetColor(lEntity, lNewColor)
            bResult = gActiveCAD.NextSelected(lEntity)
        Loop
        Call gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        Call gActiveCAD.ZoomAllTool()
        gActiveCAD.SetPreviewMode(True)

    End Sub
    ''' <summary>
    ''' Same single-layer pass as ChangeSelectedLayer, but with Long layer numbers, a check on
    ''' SelectAll and a redraw instead of a zoom.
    ''' </summary>
    Friend Sub ChangeSleeveLayers(ByVal lLayerNum As Long, ByVal lNewLayer As Long, ByVal lNewColor As System.Drawing.Color)
        '
        ' *** make all sleeve pieces the same layer and color
        '
        Dim bResult As Boolean = False
        Dim lEntity As Long
        '
        On Error Resume Next
        gActiveCAD.SetPreviewMode(False)

        bResult = gActiveCAD.DeSelectAll()
        Call gActiveCAD.SetLayer(-1, lLayerNum)
        bResult = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        '
        bResult = gActiveCAD.SelectAll()
        ' The selection is walked only when SelectAll reports success.
        If bResult = True Then
            bResult = gActiveCAD.FirstSelected(lEntity)
            Do While bResult
                Call gActiveCAD.SetLayer(lEntity, lNewLayer)
                Call gActiveCAD.SetColor(lEntity, lNewColor)
                bResult = gActiveCAD.NextSelected(lEntity)
            Loop
        End If
        Call gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bResult = gActiveCAD.DeSelectAll()

        ' Redraws without zooming, so the current view extent is kept.
        Call gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)

    End Sub

End Module
