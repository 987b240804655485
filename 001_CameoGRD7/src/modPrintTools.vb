Option Strict Off
Option Explicit On

Imports CADEngine.NET

Module modPrintTools
	
	' Routines used by both frmPrint and frmPlot.
	
	Private sMsg As String = ""
	Private iResponse As Integer = 0
	
	''' <summary>
	''' Next number to try as a symbol name. It lives for the whole session, so each grouping starts
	''' its search where the last one ended.
	''' </summary>
	Private aq As Integer
	Friend Sub FlipHorizontalForPrint()
		' 10/18/04
		'
		' This sub routine is called from the Flip horizontal
		' in frmPrint and frmPlot.  It works the same as Flip
		' Horizontal on the main form but calls the active CAD
		' control to flip the selected symbols.
		
		' DECLARE LOCAL VARIABLES
		Dim iKind As Long = -1
		Dim pCurrentScale As Point2d
        Dim bAtom As Boolean = False
        Dim eAtom As Long = -1
		
        Try

			' Check for something selected.
			If Not modGlobals.gActiveCAD.IsAnythingSelected Then
				sMsg = "Please select a symbol to flip."
				iResponse = CustomBox(sMsg, 1)
				Exit Sub
			End If
			
			' Set the scale values to one for new factors.
			With pCurrentScale
				.x = 1
				.y = 1
			End With
			
			bAtom = gActiveCAD.First(eAtom)
			bAtom = gActiveCAD.FirstSelected(eAtom)
			Do While bAtom 'True
				iKind = gActiveCAD.GetKind(eAtom)
				
				' Check for a symbol selected.
				' If a symbol is selected swap the sign of
				' the x scale value.
				If iKind = 14 Then
					' The return of GetSymScale lands in bAtom but is replaced by NextSelected
					' before the loop tests it, so a failed read does not stop the walk.
					bAtom = gActiveCAD.GetSymScale(eAtom, pCurrentScale.x, pCurrentScale.y)
					
					' Check for current scale of negative one.
					' If one than swap sign value.
					If pCurrentScale.x = -1 Then
						pCurrentScale.x = 1
					Else
						pCurrentScale.x = -pCurrentScale.x
					End If
					
					' Set symbols to negative sign value.
					Call SetSymbolScaleBP(eAtom, pCurrentScale)
				End If

	            bAtom = gActiveCAD.NextSelected(eAtom)
	        Loop
			
			' Redraw this session of Cameo.
			gActiveCAD.RedrawTool()
			
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodInfo.GetCurrentMethod.Name), ex)
		End Try
	End Sub
	Friend Sub FlipVerticalForPrint()
		' 10/14/04
		'
		' This sub routine is called from the Flip vertical
		' in frmPrint and frmPlot.  It works the same as Flip
		' vertical on the main form but calls the active CAD
		' control to flip the selected symbols.
		
		' DECLARE LOCAL VARIABLES
		Dim iKind As Long = -1
		Dim pCurrentScale As Point2d
        Dim bAtom As Boolean = False
        Dim eAtom As Long = -1
		
        Try

			' Check for something selected.
			If Not modGlobals.gActiveCAD.IsAnythingSelected Then
				sMsg = "Please select a symbol to flip."
				iResponse = CustomBox(sMsg, 1)
				Exit Sub
			End If
			
			' Set the scale values to one for new factors.
			With pCurrentScale
				.x = 1
				.y = 1
			End With
			
			bAtom = gActiveCAD.First(eAtom)
			bAtom = gActiveCAD.FirstSelected(eAtom)
			Do While bAtom 'True
				iKind = gActiveCAD.GetKind(eAtom)
				
				' Check for a symbol selected.
				' If a symbol is selected swap the sign of
				' the y scale value.
				If iKind = 14 Then
					bAtom = gActiveCAD.GetSymScale(eAtom, pCurrentScale.x, pCurrentScale.y)
					
					' Check for current scale of negative one.
					' If one than swap sign value.
					If pCurrentScale.y = -1 Then
						pCurrentScale.y = 1
					Else
						pCurrentScale.y = -pCurrentScale.y
					End If
					
					' Set symbols to negative sign value.
					Call SetSymbolScaleBP(eAtom, pCurrentScale)
				End If

	            bAtom = gActiveCAD.NextSelected(eAtom)
	        Loop

			gActiveCAD.RedrawTool()
			
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodInfo.GetCurrentMethod.Name), ex)
		End Try
	End Sub
	Friend Sub RotateSymbolsForPrint()
		' 10/18/04
		'
		' This sub routine is called from the rotate in
		' frmPrint and frmPlot.  It works the same as Rotate
		' on the main form but calls the active CAD control
		' to Rotate the selected symbols.
		
		' DECLARE LOCAL VARIABLES
		Dim iKind As Long = -1
		Dim dSymAngle As Double = 0
		Dim bAtom As Boolean = False
        Dim eAtom As Long = -1
		' This local hides the module's sMsg.
		Dim sMsg As String = ""
		
		Try

			' Check for something selected.
			If Not gActiveCAD.IsAnythingSelected Then
				sMsg = "Please select a symbol to rotate."
				iResponse = modUtilities.CustomBox(sMsg, 1)
				Exit Sub
			End If
			
			bAtom = gActiveCAD.First(eAtom)
			bAtom = gActiveCAD.FirstSelected(eAtom)
			Do While bAtom 'True
				iKind = gActiveCAD.GetKind(eAtom)
				
				' Check for symbol selected.
				' If so then rotate.
				If iKind = 14 Then
					dSymAngle = gActiveCAD.GetSymAngle(eAtom)
					' Each call turns every selected symbol 45 degrees, so eight calls bring it
					' back to the start. The sum is not wrapped, so the angle can grow past 2 pi.
					dSymAngle = (dSymAngle + DEG2RAD(45.0#))
					bAtom = gActiveCAD.SetSymAngle(eAtom, dSymAngle)
				End If

	            bAtom = gActiveCAD.NextSelected(eAtom)
	        Loop

			'Redraw the screen
			gActiveCAD.RedrawTool()
			
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodInfo.GetCurrentMethod.Name), ex)
		End Try
	End Sub
	Friend Sub CreateLayoutBlocksForPrint()
		' 3/15/04
		' This sub is acctually used for printing pattern pieces
		' and should probably be called something like this and this
		' fact should be made more clear in the code.
		
		' DECLARE LOCAL VARIABLES
		Dim bResult As Boolean = False
        Dim sName As String = ""
		Dim bFound As Boolean = False
		
		Try

			' First find symbol name through numbers.
			If aq = 0 Then
				aq = 1
			End If
			
			' Names are the numbers 1, 2, 3 and so on; the loop below climbs to the first one
			' frmPrint.CAD1 does not already hold.
			sName = CStr(aq)
			' This always works on frmPrint's control, not on gActiveCAD.
			bFound = frmPrint.CAD1.FoundSymbolName(sName)
			
			' Get next name.
			If bFound = True Then
				Do Until bFound = False
					aq = aq + 1
					sName = CStr(aq)
					bFound = frmPrint.CAD1.FoundSymbolName(sName)
				Loop
			End If
			
			' Now check for selected atoms to convert
			' to a symbol.
			If frmPrint.CAD1.IsAnythingSelected Then
				bResult = frmPrint.CAD1.SymbolCreateAutoRefPoint(sName)
				' This runs whether or not the symbol was created.
				frmPrint.CAD1.SetDoNotExplodeDef(sName, False)
				
				' Check for fail.
				If bResult = False Then
					sMsg = "Pattern piece was not grouped.  Please try again."
					iResponse = CustomBox(sMsg, 1)
				Else
					' aq moves past the used name only on success; a failed attempt reuses the
					' same number.
					frmPrint.CAD1.RedrawTool()
					
					' Increment to first symbol name.
					aq = aq + 1
				End If
			End If
			
		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
		End Try
	End Sub
End Module
