' Saves the current style to disk. SavePatterns first calls ChangeCameoLayers, which moves every
' object in the active drawing onto a layer and color picked by its current color or type. It then
' writes the CADAll drawing to a .pat file and the CAD2 and CAD3 drawings to front and back .tdr
' files. Only when all three saves succeed are the two sketch drawings cleared, the drawing
' symbols reloaded and the saved-state globals and settings updated.
Imports CADEngineCameo.NET
Module modSaveFiles

	''' <summary>
	''' Module-level, so the last save result and paths stay set after SavePatterns returns and are
	''' overwritten by the next call.
	''' </summary>
	Dim bReturnVal As Boolean = False
	Dim sPatternFile As String = ""
	Dim sPatternFilePath As String = ""
	Dim sTitle As String = ""
	Dim iResponse As Integer = 0
	Dim sMsg As String = ""

	Friend Sub SavePatterns()
		Dim FileName As String = ""
		Dim sTechSketchPath As String = ""
		Dim sTechSketchFile As String = ""
		' Only sTechSketchFile is used afterwards, as the prefix placed before each view file
		' name.
		GetReportsFilePath("Tech Drawing", sTechSketchPath, sTechSketchFile)
		Try
			Dim sGarmentType As String = GetGarmentTypeForSave(giGarmentType)
			' The folder comes from the garment type, so styles of different types with the same
			' name go to different folders, e.g.
			' gsSystemPath\Patterns\Women\<type>\<StyleName>.pat.
			sPatternFilePath = gsSystemPath & "\Patterns\Women\" & sGarmentType & "\"
			udtGlobal.LastSavePath = sPatternFilePath
			' Relayering must come before SaveLAS so that the .pat file holds the remapped layers
			' and colors.
			ChangeCameoLayers()
			sPatternFile = sPatternFilePath & udtStyle.StyleName & ".pat"
			bReturnVal = CADAll.SaveLAS(sPatternFile)
			' gbTorsoFile is set as soon as the pattern file saves, even if a view save below then
			' fails.
			If bReturnVal Then gbTorsoFile = True
			Dim bPatternSaved As Boolean = bReturnVal
			' Erased objects and unused symbol definitions are dropped from both view drawings
			' before they are written.
			CAD2.PurgeErased()
			CAD2.UnloadUnusedSymbolDefinitions()
			CAD3.PurgeErased()
			CAD3.UnloadUnusedSymbolDefinitions()
			FileName = udtStyle.StyleName & "_FrontView.tdr"
			bReturnVal = CAD2.SaveLAS(sTechSketchFile & FileName)
			' The flag is ANDed after each save, so one failure among the three makes it False.
			bPatternSaved = bPatternSaved And bReturnVal
			FileName = udtStyle.StyleName & "_BackView.tdr"
			bReturnVal = CAD3.SaveLAS(sTechSketchFile & FileName)
			bPatternSaved = bPatternSaved And bReturnVal
			' On any failed save, the view drawings are left loaded and no saved-state globals
			' change.
			If Not bPatternSaved Then Exit Sub
			' Both view drawings are cleared and the symbol files reloaded only after all saves
			' succeed.
			CAD2.ClearDrawing()
			CAD3.ClearDrawing()
			LoadDrawingSymbolFiles()
			If bPatternSaved Then
				gbPatternsSaved = True
				udtGlobal.OpenStyleName = udtStyle.StyleName
				UpdateSettings()
			End If
		Catch ex As Exception
			' Errors are not rethrown; GeneralError gets the procedure name and the exception, and
			' the caller sees a normal return.
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
			Exit Sub
		End Try

	End Sub

	Friend Sub ChangeCameoLayers()
		Dim bState As Boolean = False
		Dim iObjectID As Long = -1
		' Preview is switched off for the whole pass and turned back on at the end, so it is on
		' after return whatever it was before.
		gActiveCAD.SetPreviewMode(False)

		' ExplodeTool only runs when SelectAll reports something selected.
		bState = gActiveCAD.SelectAll
		If bState Then
			CADAll.ExplodeTool()
		End If
		CADAll.UnloadUnusedSymbolDefinitions()
		CADAll.PurgeErased()

		' Every object is first put on gpPattern, so anything no filter below matches stays on
		' that layer.
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		' FirstSelected and NextSelected fill iObjectID and return False when no object is left,
		' so an empty selection skips the loop.
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpPattern)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		' The filter must be cleared and turned off after each pass, or the next SelectAll would
		' still be limited by it.
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		'Boundary change to layer 1 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		' Each pass selects by the object's current color in the third argument, leaving the
		' others at -1, then sets the target layer and color.
		bState = gActiveCAD.SetSelectionFilter(-1, -1, colSeams, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpBoundary)
			gActiveCAD.SetColor(iObjectID, colBoundary)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		'Internal change to layer 8 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.SetSelectionFilter(-1, -1, colMarking, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpInternal)
			gActiveCAD.SetColor(iObjectID, colInternalLine)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		'Symbols change to layer 16 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.SetSelectionFilter(-1, -1, colSymbol, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpSymbol)
			gActiveCAD.SetColor(iObjectID, colSymbols)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)


		'Notch change to layer 4 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.SetSelectionFilter(-1, -1, colNotch, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpNotch)
			gActiveCAD.SetColor(iObjectID, colNotches)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		'Dart change to layer 40 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.SetSelectionFilter(-1, -1, colDart, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpDartLeg)
			gActiveCAD.SetColor(iObjectID, colDartLeg)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		'Grain change to layer 7 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.SetSelectionFilter(-1, -1, colGrain, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpGrainline)
			gActiveCAD.SetColor(iObjectID, colGrainline)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		'Sewline change to layer 14 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.SetSelectionFilter(-1, -1, colCenters, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpSewLine)
			gActiveCAD.SetColor(iObjectID, colSewLine)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		'Text change to layer 15 to match CAMEO settings
		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		' This pass filters on the first argument, not on color.
		bState = gActiveCAD.SetSelectionFilter(7, -1, -1, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetLayer(iObjectID, gpText)
			gActiveCAD.SetColor(iObjectID, colText)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		bState = gActiveCAD.DeSelectAll
		bState = gActiveCAD.DeSelectAll
		' This pass filters on the second argument and only recolors to colSewLine; the layer is
		' left as set by earlier passes.
		bState = gActiveCAD.SetSelectionFilter(-1, 14, -1, -1, -1)
		gActiveCAD.SetSelectionFilterActive(True)
		bState = gActiveCAD.SelectAll
		bState = gActiveCAD.FirstSelected(iObjectID)
		Do Until bState = False
			gActiveCAD.SetColor(iObjectID, colSewLine)
			bState = gActiveCAD.NextSelected(iObjectID)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)

		bState = gActiveCAD.DeSelectAll
		' The selection is emptied before zooming so no object stays selected after the pass.
		gActiveCAD.ZoomAllTool()
		gActiveCAD.SetPreviewMode(True)

	End Sub


End Module
