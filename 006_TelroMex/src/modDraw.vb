' Derives body measurements and drafting globals for the selected body type, then shows the
' matching sloper form and points the shared CAD globals at its three controls. CreateStyle runs
' DrawWomen, DrawMen or DrawChild before it overwrites gsFormFlag, because each of those reads the
' flag to decide whether to re-read measurements. UpdateStyle then resets the per-draft globals,
' drafts through gActiveCAD and refreshes the summary page. GetPatternCount and GetPatternNames
' first explode every symbol on the print form's CAD control. GetPatternNames then has
' CreateBlocks regroup each layer of the active control into a numbered block, and
' GetStretchReduction turns a stretch type into ease values and a scale factor.
Option Explicit On
Module modDraw

	Friend Sub CreateStyle()
		
		Select Case udtGlobal.BodyType
			
			Case enumBodyType.cfWomen
				' Derivation is skipped when arriving from the print form, so the values already
				' held in udtMeas and the globals stay as they are.
				If gsFormFlag <> "frmPrint" Then DrawWomen()
				
			Case enumBodyType.cfMen
				If gsFormFlag <> "frmPrint" Then DrawMen()
				
			Case enumBodyType.cfChildren
				If gsFormFlag <> "frmPrint" Then DrawChild()
		End Select
		
		Select Case gsFormFlag
			Case "frmPrint"
				frmPrint.Dispose()
			Case Else
				'Do nothing
		End Select
		
		' Other forms are unloaded only when no previous form has been recorded.
		If gsPrevFormLoadedFlag =  "" Then UnloadForms()
		
		Select Case udtGlobal.BodyType
			
			Case enumBodyType.cfWomen
				
				' CAD1 becomes the control that UpdateStyle and CreateBlocks act on, with CAD2 and
				' CAD3 for front and back; giGarmentType 1 is outside the cases whose chest ease
				' box GetStretchReduction updates.
				gActiveCAD = frmWSlopers.CAD1
				gsDrawFrontCAD = frmWSlopers.CAD2
				gsDrawBackCAD = frmWSlopers.CAD3
				gsFormFlag = "frmWSlopers"
				giGarmentType = 1
				frmWSlopers.MdiParent = frmMain
				frmWSlopers.Show()
			Case enumBodyType.cfMen
				gActiveCAD = frmMSlopers.CAD1
				gsDrawFrontCAD = frmMSlopers.CAD2
				gsDrawBackCAD = frmMSlopers.CAD3
				gsFormFlag = "frmMSlopers"
				giGarmentType = 1
				frmMSlopers.MdiParent = frmMain
				frmMSlopers.Show()
				
			Case enumBodyType.cfChildren
				gActiveCAD = frmCSlopers.CAD1
				gsDrawFrontCAD = frmCSlopers.CAD2
				gsDrawBackCAD = frmCSlopers.CAD3
				gsFormFlag = "frmCSlopers"
				giGarmentType = 1
				frmCSlopers.MdiParent = frmMain
				frmCSlopers.Show()
				
		End Select
	End Sub
	
	Friend Sub DrawWomen()
		
		' Measurements are refreshed only when coming from the measurement form; otherwise the
		' existing udtMeas values are used.
		If gsFormFlag =   "frmMeasure" Then GetMeasures()
		
		' Example: Height 64 and Cb 16 give a sideseam of 40; CrotchLength 28 and HipCir 40 give
		' (28 - 5) / 1.95 = 11.79, so the inseam is CInt(28.21) = 28.
		gdSideseam     = udtMeas.Height - udtMeas.Cb - 8
		gdCrotchDepth  = (udtMeas.CrotchLength - (udtMeas.HipCir * 0.125)) / 1.95
		giInseam       = CInt(gdSideseam - gdCrotchDepth)
		udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)
		
		' A bust radius already entered is kept; only a zero value is derived, as 3.5 plus an
		' eighth of the chest-to-underbust difference.
		If udtMeas.BustRadius =  0.0 Then
			udtMeas.BustRadius = 3.5 + ((udtMeas.ChestCir - udtMeas.UnderBust) * 0.125)
		End If
		' These two checks keep BSlope between Cb + 0.5 and Cb + 2.0; with Cb 16, a BSlope of 15
		' becomes 16.5 and one of 19 becomes 18.
		If udtMeas.BSlope < udtMeas.Cb + 0.5 Then
			udtMeas.BSlope = udtMeas.Cb + 0.5
		End If
		If udtMeas.BSlope > udtMeas.Cb + 2.0 Then
			udtMeas.BSlope = udtMeas.Cb + 2.0
		End If
		udtMeas.Cf                = udtMeas.Cb - 1.5
		udtMeas.FSlope            = udtMeas.Cf + 3.0
		udtMeas.FWidth            = udtMeas.BWidth - 0.5
		' The neck circumference divided by pi gives its diameter. Example: FWidth 14 and NeckCir
		' 14 give (14 - 4.456) / 2 - 0.625 = 4.147, stored rounded as 4.15.
		udtMeas.ShLth             = System.Math.Round((udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2.0 - 0.625, 2)
		gdThighCir                = udtMeas.HipCir * 0.6
		gdWristCir                = 7.0
		gdFCrotch                 = 0.25
		gdBCrotch                 = 0.5
		gdFSlope                  = udtMeas.FSlope + udtSetting.ShoulderHeight
		gdBSlope                  = udtMeas.BSlope + udtSetting.ShoulderHeight
		' Half of chest plus ease is held in two globals with the same value; UpdateStyle
		' recomputes both before drafting.
		gdBodyWidth               = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
		gdSloperBodyWidth         = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
		gdRAngle                  = DEG2RAD(90)
		Call GetWildCut()
	End Sub
	
	Friend Sub DrawMen()
		
		If gsFormFlag =   "frmMeasure" Then GetMeasures()
		
		gdSideseam     = udtMeas.Height - udtMeas.Cb - 8
		gdCrotchDepth  = (udtMeas.CrotchLength - (udtMeas.HipCir * 0.125)) / 1.95
		giInseam       = CInt(gdSideseam - gdCrotchDepth)
		' Men take Cf as 2 below Cb, and FSlope copies the already clamped BSlope instead of being
		' derived from Cf.
		udtMeas.Cf = udtMeas.Cb - 2.0
		If udtMeas.BSlope < udtMeas.Cb + 0.5 Then udtMeas.BSlope = udtMeas.Cb + 0.5
		If udtMeas.BSlope > udtMeas.Cb + 2.0 Then udtMeas.BSlope = udtMeas.Cb + 2.0
		udtMeas.FSlope = udtMeas.BSlope
		udtMeas.FWidth = udtMeas.BWidth - 1
		' Unlike the women's formula, this shoulder length is not rounded.
		udtMeas.ShLth = (udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2.0 - 0.625
		gdThighCir = udtMeas.HipCir * 0.6
		gdWristCir = 8.0
		gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
		gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
		gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
		gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
		gdRAngle = DEG2RAD(90)
		Call GetWildCut()
	End Sub
	
	Friend Sub DrawChild()
		
		If gsFormFlag =   "frmMeasure" Then GetMeasures()

		gdSideseam     = udtMeas.Height - udtMeas.Cb - 8.0
		gdWristCir     = 6.0
		' Children subtract a quarter of the hip, not an eighth, before dividing by 1.95.
		gdCrotchDepth  = (udtMeas.CrotchLength - (udtMeas.HipCir * 0.25)) / 1.95
		giInseam       = CInt(gdSideseam - gdCrotchDepth)
		udtMeas.Cf = udtMeas.Cb - 1.5
		udtMeas.FWidth = udtMeas.BWidth - 0.5
		udtMeas.ShLth = (udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2.0 - 0.5
		' These bust values are always replaced by fixed formulas, so any entered bust radius is
		' overwritten with 4.
		udtMeas.UnderBust = udtMeas.ChestCir - 5.0
		udtMeas.BustDepth = udtMeas.Cf / 3.0
		udtMeas.BustPoint = udtMeas.ChestCir / 6.0
		udtMeas.BustRadius = 4.0
		If udtMeas.BSlope < udtMeas.Cb + 0.5 Then udtMeas.BSlope = udtMeas.Cb + 0.5
		' The upper clamp for children is Cb + 1.5, not Cb + 2.0.
		If udtMeas.BSlope > udtMeas.Cb + 1.5 Then udtMeas.BSlope = udtMeas.Cb + 1.5
		udtMeas.FSlope = udtMeas.Cf + 3.0
		gdThighCir = udtMeas.HipCir * 0.6
		gdWristCir = 5.0
		gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
		gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
		gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
		gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
		gdRAngle = DEG2RAD(90)
		Call GetWildCut()
	End Sub
	
	Friend Sub UpdateStyle()
		Dim sSummaryFile As String
		
		sSummaryFile =  gsSystemPath & "\Contents\HTML\Summary.htm"
		
		Try
			' Per-draft accumulators are reset so that values left by a previous draft do not
			' carry into this one.
			gdBicepArmDrop  = 0.0
			gdCapIncrement  = 0.0
			giFBodySide     = 0
			giBBodySide     = 0
			gdBodyWidth     = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
			gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
			' Only ease above 3 counts as design ease, spread over 8; a ChestEase of 5 gives 0.25.
			If udtSetting.ChestEase > 3.0 Then
				gdDesignEase = (udtSetting.ChestEase - 3.0) / 8.0
			Else
				gdDesignEase = 0.0
			End If
			' An empty style name falls back to the stored style text.
			If udtStyle.StyleName = "" Then udtStyle.StyleName = udtStyleText.UStyle
			
			Select Case udtGlobal.BodyType
				
				Case enumBodyType.cfWomen
					Call DrawWomenSlopers()
					Call GetWomenSloperDrawing()
					
				Case enumBodyType.cfMen
					Call DrawMenSlopers()
					Call GetMenSloperDrawing()
					
				Case enumBodyType.cfChildren
					Call DrawChildrenSlopers()
					Call GetChildrenSloperDrawing()
			End Select
			gbCrotchToolFlag = False
			gbArmholeFlag = False

			gActiveCAD.RedrawTool()
			Call HTMLDesignSettings()
			' The summary page is loaded only when the file exists and the browser control has
			' been created.
			If System.IO.File.Exists(sSummaryFile) And webSummary IsNot Nothing Then
				webSummary.Navigate(sSummaryFile)
			End If
		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(ProcName, ex)
		End Try
	End Sub
	
	Friend Sub CreateBlocks()
		' Because i is Static, block names keep counting up across calls ("1", "2", …) rather than
		' restarting at 1.
		Static i As Integer
		Dim iLayer As Integer
		Dim bSuccess As Boolean
		
		Try
			If i = 0 Then i = 1
			' Layers 0 to 47 are scanned, and each layer with data is selected through a layer
			' filter and turned into one named symbol.
			For iLayer = 0 To 47
				bSuccess = gActiveCAD.DeSelectAll()
				bSuccess = gActiveCAD.GetLayerHasData(iLayer)
				If bSuccess = True Then
					gActiveCAD.SetLayer(-1, iLayer)

					bSuccess = gActiveCAD.SetSelectionFilter(-1, iLayer, -1, -1, - 1)
					gActiveCAD.SetSelectionFilterActive(True)
					bSuccess = gActiveCAD.SelectAll()
					Dim sBlockName As String = CStr(i)
					i = i + 1
					bSuccess = gActiveCAD.SymbolCreateAutoRefPoint(sBlockName)
					' The do-not-explode setting is cleared for the new definition; the filter is
					' then removed so later selections cover every layer.
					gActiveCAD.SetDoNotExplodeDef(sBlockName, False)
					gActiveCAD.ClearSelectionFilter()
					gActiveCAD.SetSelectionFilterActive(False)
					bSuccess = gActiveCAD.DeSelectAll()
				End If
			Next iLayer
			gActiveCAD.ZoomAllTool
		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(ProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Symbols are exploded first so that layer data reflects the underlying entities; layers 0 to
	''' 42 with data are counted as patterns.
	''' </summary>
	Friend Function GetPatternCount() As Integer
		Dim bSuccess As Boolean
		Dim lType As Integer
		Dim lNumPatterns As Integer
		Dim patternCAD As CADEngine.NET.CADControl
		
		lNumPatterns = 0
		patternCAD = frmPrint.CADAll
		
		patternCAD.SelectAll()
		patternCAD.ExplodeTool()
		patternCAD.UnloadUnusedSymbolDefinitions()
		bSuccess = patternCAD.DeSelectAll()
		For lType = 0 To 42
			bSuccess = patternCAD.GetLayerHasData(lType)
			If bSuccess = True Then lNumPatterns = lNumPatterns + 1
		Next
		patternCAD = Nothing
		
		GetPatternCount = lNumPatterns
	End Function
	
	''' <summary>
	''' Collects pattern names from text entities that contain "Pattern:" (case-insensitive),
	''' storing them from index 0 in selection order.
	''' </summary>
	Friend Sub GetPatternNames()
		Dim bSuccess As Boolean
		Dim lItem As Long
		Dim lName As Long
		Dim iCount As Integer
		Dim sPatternText As String
		Dim sPatternName As String
		Dim sReverseText As String
		
		iCount = 0
		sPatternText = ""
		sPatternName = ""
		sReverseText = ""
		
		Try
			With frmPrint.CADAll
				.SelectAll()
				.ExplodeTool()
				.UnloadUnusedSymbolDefinitions()
				.PurgeErased()
				bSuccess = .SelectAll()
				bSuccess = .FirstSelected(lItem)
				While bSuccess
					lName = .GetKind(lItem)
					' Only entities of kind 7 are read for their text string.
					If lName = 7 Then
						sPatternText = .GetTextString(lItem)
						If InStr(sPatternText, "Pattern:", CompareMethod.Text) > 0 Then
							sReverseText = StrReverse(sPatternText)
							' The name is the text after the last colon, without the character
							' right after it. Example: "Pattern: Skirt" reversed has its colon at
							' position 7, so Left takes 5 characters, giving "Skirt"; a text
							' ending in the colon gives a negative length, which Left rejects, so
							' control lands in the catch.
							sPatternName = StrReverse(Left(sReverseText, InStr(1, sReverseText, ":", CompareMethod.Binary) - 2))
							gsPatternNames(iCount) = sPatternName
							iCount = iCount + 1
							sPatternText = ""
						End If
					End If
					bSuccess = .NextSelected(lItem)
				End While
			End With
			' Once the names are read, each layer is regrouped into a numbered block.
			Call CreateBlocks()

		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(ProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Hip circumference picks the angle in bands of 5: below 35 gives 4, 42 gives 6, and 50 or
	''' more gives 8.25.
	''' </summary>
	Friend Sub GetWildCut()
		If udtMeas.HipCir < 35 Then
			gdWildCutAngle = 4
		ElseIf udtMeas.HipCir >= 35 And udtMeas.HipCir < 40 Then 
			gdWildCutAngle = 5
		ElseIf udtMeas.HipCir >= 40 And udtMeas.HipCir < 45 Then 
			gdWildCutAngle = 6
		ElseIf udtMeas.HipCir >= 45 And udtMeas.HipCir < 50 Then 
			gdWildCutAngle = 7
		ElseIf udtMeas.HipCir >= 50 Then 
			gdWildCutAngle = 8.25
		End If
	End Sub
	
	Friend Sub GetStretchReduction()
		
		Try
			
			' Types 0 and 1 restore the default eases; type 2 leaves the eases unchanged; types
			' above 2 zero them only when ZeroEase is set.
			If udtSetting.StretchType < 2 Then
				udtSetting.ChestEase = udtDefault.ChestEase
				udtSetting.WaistEase = udtDefault.WaistEase
				udtSetting.HipEase = udtDefault.HipEase
				Select Case giGarmentType
					Case 2, 3, 4, 5, 7
						If udtSetting.ChestEase = 0 Then
							cmbChestEase.Text = "0"
						Else
							' Ease is shown in display units rounded to one decimal; a ChestEase
							' of 4 with dUnits 2.54 shows "10.2".
							cmbChestEase.Text = System.Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, 1).ToString
						End If
				End Select
				If udtSetting.WaistEase = 0 Then
					cmbWaistEase.Text = "0"
				Else
					cmbWaistEase.Text = System.Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, 1).ToString
				End If
				If (udtSetting.HipEase = 0) Then
					cmbHipEase.Text = "0"
				Else
					cmbHipEase.Text = System.Math.Round(udtSetting.HipEase * udtGlobal.dUnits, 1).ToString
				End If
			ElseIf udtSetting.StretchType > 2 Then
				If udtDefault.ZeroEase = True Then
					cmbChestEase.Text = "0"
					cmbWaistEase.Text = "0"
					cmbHipEase.Text = "0"
					udtSetting.ChestEase = 0
					udtSetting.WaistEase = 0
					udtSetting.HipEase = 0
				End If
			End If
			' The factor is 1 minus the stretch percentage; type 7 also sets the four-way factor,
			' and unknown types give 1.0.
			Select Case udtSetting.StretchType
				
				Case 0 'No
					udtSetting.StretchReduction = 1.0
					
				Case 1 '1%
					udtSetting.StretchReduction = 0.99
					
				Case 2 '2%
					udtSetting.StretchReduction = 0.98
					
				Case 3 '4%
					udtSetting.StretchReduction = 0.96
					
				Case 4 '6%
					udtSetting.StretchReduction = 0.94
					
				Case 5 '15%
					udtSetting.StretchReduction = 0.85
					
				Case 6 '20%
					udtSetting.StretchReduction = 0.8
					
				Case 7 'Shirt
					udtSetting.StretchReduction = 0.9
					udtSetting.FourWayStretchReduction = 0.95
					
				Case 8 'Jacket
					udtSetting.StretchReduction = 0.8
					
				Case Else
					udtSetting.StretchReduction = 1.0
			End Select

		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(ProcName, ex)
		End Try
	End Sub
End Module
