' Saves the current children's style and normalises the layers and colours of CAD objects.
' SavePatterns first moves the active drawing's objects onto fixed layers via ChangeCameoLayers.
' It then writes CADAll to a .pat file under Patterns\Children\<garment type>, and CAD2 and CAD3
' as front and back .tdr drawings in the report folder. Only when all three saves succeed does it
' clear those drawings, reload symbol files, set gbPatternsSaved and update settings. The three
' layer routines share one pattern on gActiveCAD: preview off, set and activate a selection
' filter, select all, walk FirstSelected/NextSelected changing layer and colour, then clear and
' deactivate the filter and deselect, with preview back on at the end.
Imports System.IO
Imports DevExpress.XtraEditors
Imports PLCLB7


Module modSaveFiles
	''' <summary>
	''' Module-level and written only by SavePatterns; the layer routines each declare a local of
	''' the same name that hides it.
	''' </summary>
	Private bReturnVal As Boolean = False
	Private sPatternFile As String = ""
	Private sPatternFilePath As String = ""
	Private sTitle As String = ""
	Private iResponse As Integer = 0
	Private sMsg As String = ""


	Friend Sub SavePatterns()

		Dim sFileName As String = ""
		Dim sDwgFolderName As String = ""
		Dim sReportFilePath As String = ""

		' Runs before the Try, so an exception here reaches the caller instead of GeneralError.
		' sReportFilePath is used below as the folder prefix for both .tdr names.
		Call modFilePaths.GetReportsFilePath("Tech Drawing", sDwgFolderName, sReportFilePath)

		Try

			Dim sGarmentType As String = modStartUp.GetGarmentTypeForSave(giGarmentType)
			' Example: gsSystemPath Root and a garment type text of Dresses give
			' Root\Patterns\Children\Dresses\. The trailing backslash lets the file name be
			' appended directly.
			sPatternFilePath = gsSystemPath & "\Patterns\Children\" & sGarmentType & "\"
			udtGlobal.LastSavePath = sPatternFilePath

			'change the layer/color of the cameo objects
			Call ChangeCameoLayers()

			' The layer changes just made must come before this save so the .pat file stores the
			' reorganised objects. With style name Tee, the example path becomes
			' Root\Patterns\Children\Dresses\Tee.pat.
			sPatternFile = sPatternFilePath & udtStyle.StyleName & ".pat"

			''Save the cameo document 
			bReturnVal = CADAll.SaveLAS(sPatternFile)
			' gbTorsoFile reflects only the .pat save and stays set even if a later drawing save
			' fails.
			If bReturnVal = True Then gbTorsoFile = True
			' bAllSaved ANDs the three results, so every save is attempted and any single failure
			' triggers the one message below.
			Dim bAllSaved As Boolean = bReturnVal

			'Save the two drawing objects
			CAD2.PurgeErased()
			' Erased objects and unused symbol definitions are dropped from both views before they
			' are written to the .tdr files.
			CAD2.UnloadUnusedSymbolDefinitions()
			CAD3.PurgeErased()
			CAD3.UnloadUnusedSymbolDefinitions()

			sFileName = udtStyle.StyleName & "_FrontView.tdr"
			' CAD2 is saved as the front view and CAD3 as the back view, e.g. Tee_FrontView.tdr
			' and Tee_BackView.tdr.
			bReturnVal = CAD2.SaveLAS(sReportFilePath & sFileName)
			bAllSaved = bAllSaved And bReturnVal

			sFileName = udtStyle.StyleName & "_BackView.tdr"
			bReturnVal = CAD3.SaveLAS(sReportFilePath & sFileName)
			bAllSaved = bAllSaved And bReturnVal
			' On any failure the routine returns here, leaving both drawings loaded,
			' gbPatternsSaved unchanged and settings unwritten.
			If Not bAllSaved Then
				sTitle = "Save Patterns"
				sMsg = "The pattern files could not be saved."
				MsgBox(sMsg, MsgBoxStyle.Exclamation, sTitle)
				Exit Sub
			End If

			' clear the drawing objects of the Torso and replace the dwg files with the style dwg files
			CAD2.ClearDrawing()
			' Only reached after all three saves succeed, so the views are cleared only once they
			' have been written.
			CAD3.ClearDrawing()
			Call LoadDrawingSymbolFiles()

			' Set only on the success path.
			gbPatternsSaved = True

			'write to Settings.cfg file
			udtGlobal.OpenStyleName = udtStyle.StyleName
			Call UpdateSettings()


		Catch ex As Exception
			' The running method's name is passed so GeneralError can report where the failure
			' happened.
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sProcName, ex)
		End Try

	End Sub

	''' <summary>
	''' Explodes everything, then assigns layers in passes whose order matters. The first,
	''' unfiltered pass puts every object on layer 14. The colour-filtered passes move objects of
	''' each listed colour to their own layer and colour. The last pass recolours whatever its
	''' filter (-1, 14) selects with colSewLine. Objects matched by no later filter therefore stay
	''' on layer 14.
	''' </summary>
	Friend Sub ChangeCameoLayers()

		Dim bReturnVal As Boolean = False
		Dim id As Long = -1

		' Preview stays off for all the edits below and is turned back on at the end.
		gActiveCAD.SetPreviewMode(False)

		' ExplodeTool runs only when SelectAll returns True.
		bReturnVal = gActiveCAD.SelectAll()
		If bReturnVal = True Then
			Call CADAll.ExplodeTool()
		End If
		' Purging happens after the explode and before any layer pass.
		CADAll.UnloadUnusedSymbolDefinitions()
		CADAll.PurgeErased()
		bReturnVal = gActiveCAD.DeSelectAll()

		'Seam line type is called breaklines
		bReturnVal = gActiveCAD.SelectAll
		' No filter is active here, so this walks every object. FirstSelected returns False on an
		' empty selection, so the loop body is then skipped.
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 14)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		' Clearing and deactivating the filter and deselecting after each pass keeps one pass's
		' filter and selection out of the next.
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		' Objects drawn in colSeams move to layer 1 and are recoloured colBoundary. Each later
		' pass matches one original colour in the same way.
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, -1, colSeams)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 1)
			gActiveCAD.SetColor(id, colBoundary)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, -1, colMarking)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 8)
			gActiveCAD.SetColor(id, colInternalLine)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, -1, colSymbol)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 16)
			gActiveCAD.SetColor(id, colSymbols)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, -1, colNotch)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 4)
			gActiveCAD.SetColor(id, colNotches)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, -1, colDart)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 40)
			gActiveCAD.SetColor(id, colDartLeg)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, -1, colGrain)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 7)
			gActiveCAD.SetColor(id, colGrainline)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		' colCenters objects go back to layer 14 and are recoloured colSewLine.
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, -1, colCenters)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 14)
			gActiveCAD.SetColor(id, colSewLine)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		' Unlike the colour passes, this filter takes a single argument, 7; its matches go to
		' layer 15 with colText.
		bReturnVal = gActiveCAD.SetSelectionFilter(7)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, 15)
			gActiveCAD.SetColor(id, colText)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		' This final pass changes only colour, not layer.
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, 14)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetColor(id, colSewLine)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		' Zooms to the whole drawing before preview is restored.
		gActiveCAD.ZoomAllTool()
		gActiveCAD.SetPreviewMode(True)

	End Sub

	''' <summary>
	''' Moves every object the filter selects for lLayerNum to lNewLayer in lNewColor; with
	''' lNewLayer equal to lLayerNum it only recolours. It has no error handling, so a failing CAD
	''' call propagates to the caller.
	''' </summary>
	Friend Sub ChangeSelectedLayer(ByVal lLayerNum As Integer, ByVal lNewLayer As Integer, ByVal lNewColor As Color)

		Dim bReturnVal As Boolean = False
		Dim id As Long

		gActiveCAD.SetPreviewMode(False)                                'pg. 415  The DEVOMNI 6 manual

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		bReturnVal = gActiveCAD.FirstSelected(id)
		Do While bReturnVal = True
			gActiveCAD.SetLayer(id, lNewLayer)
			gActiveCAD.SetColor(id, lNewColor)
			bReturnVal = gActiveCAD.NextSelected(id)
		Loop
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		gActiveCAD.ZoomAllTool()
		gActiveCAD.SetPreviewMode(True)

	End Sub

	''' <summary>
	''' Performs the same move as ChangeSelectedLayer but takes Long layer numbers and adds guards.
	''' </summary>
	Friend Sub ChangeSleeveLayers(ByVal lLayerNum As Long, ByVal lNewLayer As Long, ByVal lNewColor As Color)

		Dim bReturnVal As Boolean = False
		Dim id As Long

		' Any call that throws is skipped and the next statement runs, so errors are not reported
		' to the caller.
		On Error Resume Next

		gActiveCAD.SetPreviewMode(False)

		'Set the next layer
		bReturnVal = gActiveCAD.DeSelectAll()
		' Called with -1 as the object id, before the filter is set.
		gActiveCAD.SetLayer(-1, lLayerNum)
		bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)
		gActiveCAD.SetSelectionFilterActive(True)
		bReturnVal = gActiveCAD.SelectAll
		' Walks the selection only when SelectAll returned True.
		If bReturnVal = True Then
			bReturnVal = gActiveCAD.FirstSelected(id)
			Do While bReturnVal = True
				gActiveCAD.SetLayer(id, lNewLayer)
				gActiveCAD.SetColor(id, lNewColor)
				bReturnVal = gActiveCAD.NextSelected(id)
			Loop
		End If
		gActiveCAD.ClearSelectionFilter()
		gActiveCAD.SetSelectionFilterActive(False)
		bReturnVal = gActiveCAD.DeSelectAll()

		' Redraws instead of calling ZoomAllTool as the other two routines do.
		gActiveCAD.RedrawTool()
		gActiveCAD.SetPreviewMode(True)

	End Sub

End Module
