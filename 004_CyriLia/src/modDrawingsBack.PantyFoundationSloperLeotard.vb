' Chooses back-view drawing symbols for the back CAD canvas from the current style selections in
' udtStyleText and udtStyle, and places them there. Each procedure branches on the style text and
' the numeric style options, sets a symbol name and passes it with an anchor point to
' PlaceBackDrawingSymbolBP. A base outline is often placed first, with overlays such as princess
' or empire seams placed on top at the same anchor. The foundation and sloper procedures run a
' full redraw cycle: hide the canvas, clear it, place symbols, deselect all, show it and zoom to
' fit. The panty and leotard-leg procedures only add symbols, so anything already on the canvas
' stays. Style combinations that match no case place nothing.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraRichEdit.Commands
Imports GeneralBLB
Imports CADEngine.CADEngine
Imports TEST

Partial Module modDrawingsBack
	''' <summary>
	''' This procedure Place the selected style of back drawing in the drawing screen. 
	''' </summary>
	Friend Sub GetPantyBackDrawing()
		' Only the "Bikini" UStyle is handled; any other UStyle value returns without placing
		' anything.
		Select Case udtStyleText.UStyle
Case "Bikini"
	' PantyStyle picks the garment; Case Is = "x" compares the same way as Case "x". The Shorty
	' through Tap Pants cases and the Case Else further down belong to this Select, not to the
	' leg-style Select above them.
	Select Case udtStyleText.PantyStyle
		
	Case Is = "Hip Huggers"
		' LeotardLegStyle 1 to 4 selects the leg cut; a value outside that range places nothing
		' for Hip Huggers.
		Select Case udtStyle.LeotardLegStyle
			Case 1
				SymbolName = "HipHuggerHip"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				' LDarts = 1 adds a princess seam overlay on top of the base outline placed just
				' before; both use the same anchor dpP0, so they line up.
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessHipHuggerHip"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
			Case 2
				SymbolName = "HipHuggerHighHip"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessHipHuggerHighHip"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
			Case 3
				SymbolName = "HipHuggerHigh"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessHipHuggerHighCut"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
			Case 4
				SymbolName = "HipHuggerThigh"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessHipHuggerThigh"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
		End Select
	' Same leg-cut and princess pattern as Hip Huggers, with Bikini symbol names.
	Case Is = "Bikinis"
		Select Case udtStyle.LeotardLegStyle
			Case 1
				SymbolName = "BikiniHip"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessBikiniHip"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
			Case 2
				SymbolName = "BikiniHighHip"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessBikiniHighHip"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
			Case 3
				SymbolName = "BikiniHigh"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessBikiniHigh"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
			Case 4
				SymbolName = "BikiniThigh"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.LDarts = 1 Then
					SymbolName = "PrincessBikiniThigh"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
		End Select
		Case Is = "Shorty"
			SymbolName = "ShortyBack"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		Case Is = "String Bikini"
			SymbolName = "StringBikini"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		Case Is = "Thong"
			SymbolName = "ThongBack"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		Case "Waist Brief"
			SymbolName = "WaistBrief"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		Case "Bloomers"
			SymbolName = "Bloomer"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		Case Is = "Tap Pants"
			' LWaist 3 picks the drawstring waist and any other value the elastic one; both
			' branches then add the same BackCrotch symbol.
			Select Case udtStyle.LWaist
				Case 3
					SymbolName = "TapPantsDrawstring"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "BackCrotch"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case Else
					SymbolName = "TapPantsElastic"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "BackCrotch"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
		' Any PantyStyle not named above, including an empty one, falls here and is drawn as a
		' brief.
		Case Else
			Select Case udtStyle.LeotardLegStyle
				Case 1
					SymbolName = "BriefHip"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)

					If udtStyle.LDarts = 1 Then
						SymbolName = "PrincessHipCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End If
				Case 2
					
					SymbolName = "BriefHighHip"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					If udtStyle.LDarts = 1 Then
						SymbolName = "PrincessHighHipCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End If
				Case 3
					SymbolName = "BriefHigh"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					If udtStyle.LDarts = 1 Then
						SymbolName = "PrincessHighCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End If
				Case 4
					SymbolName = "BriefThigh"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					If udtStyle.LDarts = 1 Then
						SymbolName = "PrincessThighCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End If
				' Leg style 5 has no princess variant, so LDarts is ignored. For example,
				' LeotardLegStyle 3 with LDarts 1 places BriefHigh then PrincessHighCut, while 5
				' places only LittleBoyBack.
				Case 5
					SymbolName = "LittleBoyBack"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
		End Select
End Select
	End Sub
	''' <summary>
	''' This procedure Place the selected style of back foundation drawing in the drawing screen. 
	''' </summary>
	Friend Sub GetFoundationBackDrawing()
			' The canvas is hidden while it is cleared and refilled, and shown again only after
			' all symbols are in.
			gsDrawBackCAD.Visible = False
		gsDrawBackCAD.ClearDrawing()
		' A UStyle that matches none of these cases leaves the canvas cleared and empty.
		Select Case udtStyleText.UStyle
Case "16th Early Corset 1"
				
			SymbolName = "16EarlyCorset1Back"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case "16th Early Corset 2"
				
			SymbolName = "16EarlyCorset2Back"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case "16th Late Corset"
				

			SymbolName = "16LateCorsetBack"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case "17th Corset 1"
				
			' 17th Corset 1 places the same symbol as 16th Early Corset 1.
			SymbolName = "16EarlyCorset1Back"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case "17th Corset 2"
				
			' BraClosure 5 selects the laced back; any other closure value gets the plain back.
			Select Case udtStyle.BraClosure
Case 5
					SymbolName = "17Corset2LaceBack"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case Else
					SymbolName = "17Corset2Back"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
Case "18th Corset"
				
			SymbolName = "18CorsetBack"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case "Paneled Corset"
				
			' Styleline 3 switches to the straight corset backs, where closure 5 gives lacing and
			' every other value hooks. Other stylelines distinguish lacing (5), hooks (1) and a
			' plain back for any remaining closure.
			Select Case udtStyle.Styleline
Case 3
					Select Case udtStyle.BraClosure
						Case 5
							SymbolName = "StraightCorsetBackLacing"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							SymbolName = "StraightCorsetBackHooks"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
Case Else
					Select Case udtStyle.BraClosure
						Case 5
							SymbolName = "PaneledCorsetBackLacing"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 1
							SymbolName = "PaneledCorsetBackHooks"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							SymbolName = "PaneledCorsetBack"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
			End Select
Case "Corset Stay 1"
				
			Select Case udtStyle.BraClosure
Case 5
					SymbolName = "RenStay1BackLace"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case Else
					SymbolName = "RenStay1Back"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
Case "Corset Stay 2"
				
			Select Case udtStyle.BraClosure
Case 5
					SymbolName = "RenStay2BackLace"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case Else
					SymbolName = "RenStay2Back"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
Case "Waist Cincher"
				
			' Same three-way closure choice as the paneled corset: 5 lacing, 1 hooks, otherwise
			' plain.
			Select Case udtStyle.BraClosure
Case 5
					SymbolName = "WaistCincherLacing"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
Case 1
					SymbolName = "WaistCincherHooks"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
Case Else
					SymbolName = "WaistCincher"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
		End Select

			' Deselect runs before the canvas is shown, so the freshly placed symbols don't appear
			' selected; ZoomAllTool then fits the view to what was placed.
			ReturnVal = gsDrawBackCAD.DeSelectAll()
			gsDrawBackCAD.Visible = True
			gsDrawBackCAD.ZoomAllTool()

	End Sub
	''' <summary>
	''' This procedure Place the selected style of back sloper drawing in the drawing screen. 
	''' </summary>
	Friend Sub GetSloperBackDrawing()
		' An error anywhere in the redraw goes to the Catch, which reports it and makes the canvas
		' visible again.
		Try
			
			gsDrawBackCAD.Visible = False
		gsDrawBackCAD.ClearDrawing()
		Select Case udtStyleText.UStyle
' Fitting Bra has no statements, so the cleared canvas stays empty before the final deselect and
' zoom.
Case "Fitting Bra"
			
Case "Fitting Leotard"
				
			SymbolName = "LeotardBack"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			' WaistFit 1, 2 and 3 add fitted, semifitted or unfitted side seams over LeotardBack.
			' The upper side symbols are shared with Fitting Top, while the lower side ones are
			' leotard-specific. Any other WaistFit leaves only the base back.
			Select Case udtStyle.WaistFit
				'Fitted Upper side waist CL to armhole, inside and outside lower side waist CL to knee.Fit curves of the seam lines with french curve.
				Case 1
					SymbolName = "FittedUpperSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "LeotardFittedLowerSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)

'Semifitted Upper side waist CL to armhole, inside and outside lower side waist CL to hip. Fit curves of the seam lines with French curve.
				Case 2
					SymbolName = "SemiFittedUpperSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "LeotardSemiFittedLowerSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case 3
					SymbolName = "UnfittedUpperSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "LeotardUnfittedLowerSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
		Case "Fitting Top"
				
			SymbolName = "TopBack"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			' Same three fit levels as the leotard, but with the general lower side symbols over
			' TopBack.
			Select Case udtStyle.WaistFit
				'Fitted Upper side waist CL to armhole, inside and outside lower side waist CL to knee.Fit curves of the seam lines with french curve.
				Case 1
					SymbolName = "FittedUpperSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "FittedLowerSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)

'Semifitted Upper side waist CL to armhole, inside and outside lower side waist CL to hip. Fit curves of the seam lines with French curve.
				Case 2
					SymbolName = "SemiFittedUpperSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "SemiFittedLowerSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case 3
					SymbolName = "UnfittedUpperSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "UnfittedLowerSide"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
' Fitting Pants has no fit options and places a single symbol.
Case "Fitting Pants"
				
			SymbolName = "FittingPantsBack"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
End Select

			ReturnVal = gsDrawBackCAD.DeSelectAll()
			
			gsDrawBackCAD.Visible = True
			
			gsDrawBackCAD.ZoomAllTool()
		Catch ex As Exception
			' The method name from reflection labels the error passed to GeneralError.
			Dim strProcName As String = (System.Reflection.MethodBase.GetCurrentMethod().Name)
			Call GeneralError(strProcName, ex)
			' Without this, the canvas would stay hidden after a failure, because the hide at the
			' start of the Try ran but the show at its end did not; the deselect and zoom are
			' skipped on this path.
			gsDrawBackCAD.Visible = True
		End Try

	End Sub
	''' <summary>
	''' Places the back leg-cut symbols for a leotard from LeotardLegStyle, BDarts, ULength and
	''' LDarts, adding them to the canvas without clearing or zooming it.
	''' </summary>
	Friend Sub GetLeotardLegStyleBackDrawing()
		' These locals shadow the shared SymbolName and dpP0 names that the other procedures use,
		' so placements here read this procedure's own dpP0 and leave the shared SymbolName
		' unchanged.
		Dim dpP0 As Point2d
		Dim SymbolName As String

		' Cases 1 to 4 repeat one pattern with different cut names (HipCut, HighHipCut, HighCut,
		' ThighCut and their Princess versions); 5 places only LittleBoyBack, and other values
		' place nothing.
		Select Case udtStyle.LeotardLegStyle
			Case 1 'Leotard
				' BDarts 0 and 1 to 3 take different paths; a BDarts value outside 0 to 3 places
				' nothing.
				Select Case udtStyle.BDarts
					Case 0 'no darts
						SymbolName = "HipCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						' Add Babydoll
						If udtStyle.ULength = 2 And udtStyle.LDarts = 1 Then
							' With no darts, ULength 2 and LDarts 1 add EmpirePrincess before the
							' princess cut. For example, ULength 2 with LDarts 1 places HipCut,
							' EmpirePrincess and PrincessHipCut, while ULength 1 with LDarts 1
							' places HipCut and PrincessHipCut.
							SymbolName = "EmpirePrincess"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
						If udtStyle.LDarts = 1 Then
							SymbolName = "PrincessHipCut"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 1, 2, 3 'darts
						' With darts, ULength 1 or 2 chooses between princess plus empire seams
						' (LDarts 1) or the plain cut. Any other ULength places the princess cut
						' alone, whatever LDarts is.
						Select Case udtStyle.ULength
							Case 1, 2
								' Here the princess cut replaces the plain cut instead of
								' overlaying it, and it is placed before EmpirePrincess, the
								' reverse of the no-darts order.
								If udtStyle.LDarts = 1 Then
									SymbolName = "PrincessHipCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "EmpirePrincess"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Else
									SymbolName = "HipCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case Else
								SymbolName = "PrincessHipCut"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case 2
				Select Case udtStyle.BDarts
					Case 0 'no darts
						SymbolName = "HighHipCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						' Add Babydoll
						If udtStyle.ULength = 2 And udtStyle.LDarts = 1 Then
							SymbolName = "EmpirePrincess"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
						If udtStyle.LDarts = 1 Then
							SymbolName = "PrincessHighHipCut"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 1, 2, 3 'darts
						Select Case udtStyle.ULength
							Case 1, 2
								If udtStyle.LDarts = 1 Then
									SymbolName = "PrincessHighHipCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "EmpirePrincess"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Else
									SymbolName = "HighHipCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case Else
								SymbolName = "PrincessHighHipCut"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case 3
				Select Case udtStyle.BDarts
					Case 0 'no darts
						SymbolName = "HighCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						' Add Babydoll
						If udtStyle.ULength = 2 And udtStyle.LDarts = 1 Then
							SymbolName = "EmpirePrincess"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
						If udtStyle.LDarts = 1 Then
							SymbolName = "PrincessHighCut"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 1, 2, 3 'darts
						' For example, BDarts 2, ULength 3 and LDarts 0 reach the Case Else below
						' and place only PrincessHighCut.
						Select Case udtStyle.ULength
							Case 1, 2
								If udtStyle.LDarts = 1 Then
									SymbolName = "PrincessHighCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "EmpirePrincess"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Else
									SymbolName = "HighCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case Else
								SymbolName = "PrincessHighCut"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case 4
				Select Case udtStyle.BDarts
					Case 0 'no darts
						SymbolName = "ThighCut"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						' Add Babydoll
						If udtStyle.ULength = 2 And udtStyle.LDarts = 1 Then
							SymbolName = "EmpirePrincess"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
						If udtStyle.LDarts = 1 Then
							SymbolName = "PrincessThighCut"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 1, 2, 3 'darts
						Select Case udtStyle.ULength
							Case 1, 2
								If udtStyle.LDarts = 1 Then
									SymbolName = "PrincessThighCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "EmpirePrincess"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Else
									SymbolName = "ThighCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case Else
								SymbolName = "PrincessThighCut"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			' Leg style 5 ignores BDarts, ULength and LDarts.
			Case 5 'LeotardLegStyle
'LittleBoy Leg
					SymbolName = "LittleBoyBack"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End Select
	End Sub


End Module
