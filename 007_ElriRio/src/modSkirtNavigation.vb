' Keeps the skirt option controls (closure, waistline, pleat, train, flounce, yoke and measurement
' controls) consistent with the current lower style, waist fit, yoke, gores, hem sweep and
' waistline. Every routine reads and writes the shared udtStyle, udtStyleText and udtSetting
' records and the global flags gbLoadStyle, gbSetHemShape and gbSetHemTreatment. ResetSkirtStyles
' and SetDressWaistSkirtStyles run a fixed sequence: EnableSkirtStyleSettings sets a baseline
' first, the by-style routines adjust it, and EnableInitialSkirtStyleSettings adds style extras
' last. A disabled but still selected option is moved to a fallback by updating the numeric code,
' its text and the matching button together.
Option Strict Off
Option Explicit On
Module modSkirtNavigation
	
	''**********************************************************************
	''
	''Name: ResetSkirtStyles
	''
	''Purpose: If the hem shape was changed to double scoop there
	''are some changes that need to be made
	''
	''Example Call: Call ResetSkirtStyles
	''
	''**********************************************************************
	Friend Sub ResetSkirtStyles()
		
		' Each step can re-enable controls an earlier step turned off, so the order below decides
		' the final state of any control touched by more than one step.
		Try
			
			' Runs first because it disables or resets most skirt controls to a baseline; if it
			' ran later it would wipe out the enables made by the by-style calls that follow.
			EnableSkirtStyleSettings()
			EnableSkirtWaistFitByStyle()
			EnableSkirtWaistlinesByStyle()
			EnableSkirtClosuresByStyle()
			EnableHemSweepByStyle()
			
			' Wrap shape is turned off here for every style; EnableInitialSkirtStyleSettings,
			' called last, turns it back on only when the style text is "Wrap".
			AllFormSettings.EnableSkirtWrapShape(False)
			
			' When gbSetHemShape is True the hem shape buttons are left as they are instead of
			' being rebuilt from the style; gbSetHemTreatment does the same for the hem treatment
			' below.
			If gbSetHemShape = False Then
				EnableHemShapeByStyle()
			End If
			
			If gbSetHemTreatment = False Then
				EnableHemlineTreatmentByStyle()
			End If
			
			EnableCenterExtensionByStyle()
			EnableTrainsByStyle()
			
			EnableSkirtPleatsByStyle()
			' Called last so its style-specific enables win; for example "Gathered" re-enables
			' cmbSkirtGathers, which EnableSkirtStyleSettings disabled at the start.
			EnableInitialSkirtStyleSettings()
			
		Catch ex As Exception
			
			' Any exception skips the remaining steps, so the controls can be left partly updated;
			' the error is passed to GeneralError with this method's name.
			Dim CurrMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(CurrMethod, ex)
			
		End Try
		
	End Sub
	
	''**********************************************************************
	''
	''Name: SetSkirtWaistFitOptions
	''
	''Purpose: Sets the options for skirt waist fit options
	''
	''Example Call: Call SetSkirtWaistFitOptions
	''
	''**********************************************************************
	Friend Sub SetSkirtWaistFitOptions()
		' There is no Try here, so an exception reaches the caller. udtStyle.LClosure and
		' udtStyle.LWaist are also indexes into LClosureBtns and WaistBtns, so setting the code
		' and then checking the button at that index keeps the value, the text and the radio
		' button in step.
		Select Case udtStyle.WaistFit
			Case 1 ' Contoured
				' For waist fit 1, closures 0 and 15 are unavailable, and the Select below moves a
				' current 0 or 15 to closure 1 "Back Zipper".
				LClosureBtns(0).Enabled = False
				LClosureBtns(15).Enabled = False
				' one-piece skirt
				WaistBtns(2).Enabled = True
				WaistBtns(7).Enabled = True
				WaistBtns(5).Enabled = True
				Select Case udtStyle.LClosure
					Case 0, 15
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper"
						LClosureBtns(udtStyle.LClosure).Checked = True
				End Select
				' Puzzle and Shirred also lose closure 6. With style "Shirred" and LClosure 6, the
				' first Select leaves 6 alone and this one moves it to 1.
				Select Case udtStyleText.LStyle
					Case "Puzzle", "Shirred"
						LClosureBtns(6).Enabled = False
						If udtStyle.LClosure = 6 Then
							udtStyle.LClosure = 1
							udtStyleText.LClosure = "Back Zipper"
							LClosureBtns(udtStyle.LClosure).Checked = True
						End If
				End Select
			' Waist fit 2 allows waistlines 1, 3 and 6 and blocks 2, 5 and 7; a current 2, 5 or 7
			' falls back to waistline 1 "Casing".
			Case 2 'One-Piece Dress
				WaistBtns(1).Enabled = True
				WaistBtns(3).Enabled = True
				WaistBtns(6).Enabled = True
				' one-piece not waistband or faced waistband
				WaistBtns(2).Enabled = False
				WaistBtns(7).Enabled = False
				WaistBtns(5).Enabled = False
				LClosureBtns(0).Enabled = False
				LClosureBtns(15).Enabled = False
				Select Case udtStyle.LClosure
					Case 0, 15
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper"
						LClosureBtns(udtStyle.LClosure).Checked = True
				End Select
				Select Case udtStyle.LWaist
					Case 2, 5, 7
						udtStyle.LWaist = 1
						udtStyleText.LWaistline = "Casing"
						WaistBtns(udtStyle.LWaist).Checked = True
				End Select
			' Any other waist fit turns closure 0 back on and restores closures 6 and 1 for the
			' styles that lost them, undoing what waist fit 1 or 2 disabled.
			Case Else
				LClosureBtns(0).Enabled = True
				WaistBtns(2).Enabled = False
				WaistBtns(7).Enabled = False
				WaistBtns(5).Enabled = False
				Select Case udtStyle.LWaist
					Case 2, 5, 7
						udtStyle.LWaist = 1
						udtStyleText.LWaistline = "Casing"
						WaistBtns(udtStyle.LWaist).Checked = True
				End Select
				Select Case udtStyleText.LStyle
					Case "Puzzle", "Shirred"
						LClosureBtns(6).Enabled = True
					Case "Cabana"
						LClosureBtns(1).Enabled = True
				End Select
				' This check runs after the waistline reset above, so it sees the fallback. With
				' LWaist 5 and style "Classic", the reset makes LWaist 1, and closure 15 is then
				' enabled here.
				Select Case udtStyle.LWaist
					Case 1, 3
						Select Case udtStyleText.LStyle
							Case "Gathered"
								LClosureBtns(15).Enabled = True
							Case "Classic", "Gored", "Ruched"
								LClosureBtns(15).Enabled = True
							Case Else
								LClosureBtns(15).Enabled = False
						End Select
					' For any waistline other than 1 or 3, closure 15 is blocked and a current 15
					' falls back to 0 "No Closure", not to "Back Zipper" as in the other branches.
					Case Else
						LClosureBtns(15).Enabled = False
						Select Case udtStyle.LClosure
							Case 15
								udtStyle.LClosure = 0
								udtStyleText.LClosure = "No Closure"
								LClosureBtns(udtStyle.LClosure).Checked = True
						End Select
				End Select
		End Select
		
	End Sub
	
	''**********************************************************************
	''
	''Name: EnableInitialSkirtStyleSettings
	''
	''Purpose: Handles initial selection of styles
	''
	''Example Call: Call EnableInitialSkirtStyleSettings
	''
	''**********************************************************************
	Friend Sub EnableInitialSkirtStyleSettings()
		
		' Only adds style-specific enables or disables on top of the baseline set by
		' EnableSkirtStyleSettings; styles not listed keep that baseline.
		Select Case udtStyleText.LStyle
			Case "Wrap" '9
				AllFormSettings.EnableSkirtWrapShape(True)
			Case "Gathered" '6
				cmbSkirtGathers.Enabled = True
				cmbHipDepth.Enabled = False
			Case "Pegged" '6
				cmbSkirtGathers.Enabled = True
				cmbHipDepth.Enabled = False
			Case "Gored" '8
				GoreBtns(1).Enabled = True
				GoreBtns(2).Enabled = True
				
				' The front and back dart position combos are enabled only for garment type 8; for
				' other types they keep their earlier state.
				If giGarmentType = 8 Then
					cmbFDartPosition.Enabled = True
					cmbBDartPosition.Enabled = True
				End If
			Case "Circle" '7
				cmbHipDepth.Enabled = False
				cmbFlare.Enabled = False '! 6/28/02
				cmbHipEase.Enabled = False '! 6/28/02
				cmbFlareDepth.Enabled = False '! 7/29/02
				cmbSkirtGathers.Enabled = False '! 6/28/02
				cmbHipDepth.Enabled = False
			Case "Handkerchief" '7
				cmbHipDepth.Enabled = False
				cmbFlare.Enabled = False '! 6/28/02
				cmbHipEase.Enabled = False '! 6/28/02
				cmbFlareDepth.Enabled = False '! 7/29/02
				cmbSkirtGathers.Enabled = False '! 6/28/02
				cmbHipDepth.Enabled = False
			Case "Eight Panel" '7
				cmbHipDepth.Enabled = False
				cmbFlare.Enabled = False '! 6/28/02
				cmbHipEase.Enabled = False '! 6/28/02
				cmbFlareDepth.Enabled = False '! 7/29/02
				cmbSkirtGathers.Enabled = False '! 6/28/02
				cmbHipDepth.Enabled = False
			Case "Yoked" '6
				AllFormSettings.EnableSkirtYokeStyles(True)
			Case "Inset Hem" '7
				InsetBtns(1).Enabled = True
				InsetBtns(2).Enabled = True
			Case "Tiered" '7
				TierBtns(1).Enabled = True
				TierBtns(2).Enabled = True
				TierBtns(3).Enabled = True
				' Added for handling angled tiers
				cmbLYokeDepth.Enabled = True
				cmbHipDepth.Enabled = False
				cmbSkirtGathers.Enabled = True
			Case "Ruched" '6
				cmbSkirtGathers.Enabled = True
				
				If giGarmentType = 8 Then
					cmbFDartPosition.Enabled = True
					cmbBDartPosition.Enabled = True
				End If
			Case "Shirred"
				' Can't turn off fitted hemline for shirred.
				cmbHipDepth.Enabled = False '0
			Case "Flounced"
				TierBtns(1).Enabled = True
				TierBtns(2).Enabled = True
				TierBtns(3).Enabled = True
				SkirtFlounceBtns(1).Enabled = True '(1,1)
				SkirtFlounceBtns(2).Enabled = True '(1,2)
				SkirtFlounceBtns(3).Enabled = True '(1,3)
				SkirtFlounceBtns(4).Enabled = True '(1,4)
				SkirtFlounceBtns(5).Enabled = True '(1,5)
				cmbHipDepth.Enabled = False '0
			Case "Cabana"
				' RUFFLE_WIDTH has already been distinguished in gugeManager
				cmbRuffleWidth.Enabled = True
				' Ensure Ruffle width is at least 5
				If (udtSetting.RuffleWidth < 5) Then
					udtSetting.RuffleWidth = 5
					cmbRuffleWidth.Text = (udtSetting.RuffleWidth * udtGlobal.dUnits).ToString()
				End If
				SkirtFlounceBtns(1).Enabled = True
				SkirtFlounceBtns(2).Enabled = True
				' The Cabana style always forces the skirt flounce to 1 "Circular", replacing any
				' earlier choice, even while a style is being loaded.
				udtStyle.SkirtFlounce = 1 ' (2,1)
				udtStyleText.SkirtFlounce = "Circular"
				SkirtFlounceBtns(udtStyle.SkirtFlounce).Checked = True
			Case "Chevron"
				TierBtns(1).Enabled = True
				TierBtns(2).Enabled = True
				TierBtns(3).Enabled = True
			Case "Stretch Yoke"
				' one-piece dress
				If giGarmentType = 8 Then
					cmbWaistband.Enabled = False
				End If
				cmbHipDepth.Enabled = False '0
			Case "Scarf Hem"
				cmbHipDepth.Enabled = False '0
				cmbFlareDepth.Enabled = True
				cmbFlare.Enabled = False '0
				' Skirt Move is grayed out for the Scarf Hem style.
				If giGarmentType = 8 Then
					cmbSsMove.Enabled = False
				End If
		End Select
		
		
		' Runs for every style after the first Select and overrides its cmbLYokeDepth setting, so
		' only the four listed styles end with yoke depth enabled.
		Select Case udtStyleText.LStyle
			Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
				cmbLYokeDepth.Enabled = True
			Case Else
				cmbLYokeDepth.Enabled = False
		End Select
		
	End Sub
	
	''' <summary>
	''' Puts the skirt controls into a baseline state (most options disabled, pocket and some train
	''' settings reset) before the by-style routines and EnableInitialSkirtStyleSettings enable what
	''' each style allows.
	''' </summary>
	Friend Sub EnableSkirtStyleSettings()
		
		' Yoke styles start disabled; EnableInitialSkirtStyleSettings enables them again only for
		' "Yoked".
		AllFormSettings.EnableSkirtYokeStyles(False)
		
		Select Case udtStyleText.LStyle
			' Only the listed styles have cmbFlare disabled here; for every other style cmbFlare
			' keeps its current state.
			Case "Circle", "Inset Hem", "Chevron", "Handkerchief", "Tiered", "Flounced", "Sarong", "Asymmetrical", "Eight Panel"
				cmbFlare.Enabled = False '0 '10/27/2003  Removed gored from list of styles
			Case Else
				'Do nothing
		End Select
		
		' For garment type 8 the waist drops and side-seam move are enabled and reset to their
		' defaults; EnableSkirtWaistlinesByStyle may later disable them and zero the drops.
		If giGarmentType = 8 Then
			cmbCfDrop.Enabled = True
			cmbCbDrop.Enabled = True
			cmbSsDrop.Enabled = True
			ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)
			cmbSsMove.Enabled = True
			udtSetting.SSMove = udtDefault.SSMove
			' The stored SSMove stays unscaled; the combo shows it times dUnits, rounded to
			' udtGlobal.RoundUnits decimal places.
			cmbSsMove.Text = System.Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
		End If
		
		' The lower pocket is always reset to 0 "No Pocket" whenever this baseline runs.
		udtStyle.LPocket = (0)
		udtStyleText.LPocket = "No Pocket"
		LPockets(udtStyle.LPocket).Checked = True
		
		' Enable train style buttons:
		TrainStyleBtns(0).Enabled = True '(0,0)
		TrainStyleBtns(1).Enabled = False '(0,1)
		TrainStyleBtns(2).Enabled = True '(0,2)
		
		' Disable Train hem allowance buttons:
		TrainHemBtns(1).Enabled = False '(1,1)
		TrainHemBtns(2).Enabled = False '(1,2)
		TrainHemBtns(3).Enabled = False '(1,3)
		
		' Disable Train waist buttons:
		TrainWaistBtns(1).Enabled = False '(4,1)
		TrainWaistBtns(2).Enabled = False '(4,2)
		TrainWaistBtns(3).Enabled = False '(4,3)
		
		
		If udtStyle.TrainStyle = 1 Then
			udtStyle.TrainStyle = 0
			udtStyleText.TrainStyle = "No Train"
			TrainStyleBtns(udtStyle.TrainStyle).Checked = True
		End If
		
		InsetBtns(1).Enabled = False
		InsetBtns(2).Enabled = False
		
		GoreBtns(1).Enabled = False
		GoreBtns(2).Enabled = False
		
		TierBtns(1).Enabled = False
		TierBtns(2).Enabled = False
		TierBtns(3).Enabled = False
		
		SkirtFlounceBtns(1).Enabled = False '(1,1)
		SkirtFlounceBtns(2).Enabled = False '(1,2)
		SkirtFlounceBtns(3).Enabled = False '(1,3)
		SkirtFlounceBtns(4).Enabled = False '(1,4)
		SkirtFlounceBtns(5).Enabled = False '(1,5)
		
		cmbLYokeDepth.Enabled = False
		' Hip depth is enabled by default; several styles in EnableInitialSkirtStyleSettings
		' disable it again.
		cmbHipDepth.Enabled = True
		
		cmbPleatWidth.Enabled = False
		cmbSkirtGathers.Enabled = False
		cmbKickPleat.Enabled = False
		
		cmbFLDartLength.Enabled = False
		cmbBLDartLength.Enabled = False
		cmbHemWidth.Enabled = False
		
		cmbRuffleGathers.Enabled = False '0
		cmbFHemDepth.Enabled = False
		cmbGodetHeight.Enabled = False
		cmbGodetWidth.Enabled = False
		cmbTrainLength.Enabled = False
		
		' For garment type 8 the waistband and low waist start enabled and the button and dart
		' position combos start disabled.
		If giGarmentType = 8 Then
			cmbWaistband.Enabled = True
			cmbLowWaist.Enabled = True
			cmbButton.Enabled = False
			cmbFDartPosition.Enabled = False
			cmbBDartPosition.Enabled = False
		End If
		
	End Sub
	
	''**********************************************************************
	''
	''Name: EnableSkirtClosuresByStyle
	''
	''Purpose: Enables the closure buttons by style.
	''
	''Example Call: Call EnableSkirtClosuresByStyle
	''
	''**********************************************************************
	Friend Sub EnableSkirtClosuresByStyle()
		' Works in three stages: enable closures by style, enforce the wrap closure rule, then
		' apply the waist fit rule. A later stage can override an earlier one.
		Dim uName As String
		
		uName = udtStyleText.LStyle
		Select Case uName
			Case "Classic", "Yoked", "Gored"
				EnableLowerClosures(True)
			' These styles get all lower closures and then lose 15 and 16; a current 15 or 16
			' falls back to 1 "Back Zipper".
			Case "Gathered", "Pegged", "Inset Hem"
				EnableLowerClosures(True)
				LClosureBtns(15).Enabled = False '(0,15),0)
				LClosureBtns(16).Enabled = False '(0,16),0)
				Select Case udtStyle.LClosure
					Case 15, 16
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper"
						LClosureBtns(udtStyle.LClosure).Checked = True
				End Select
				
			Case "Puzzle", "Shirred"
				
				' After every lower closure is turned off, only 6 is turned back on, plus 0 when
				' the waist fit is 3.
				EnableLowerClosures(False)
				
				If udtStyle.WaistFit = 3 Then
					LClosureBtns(0).Enabled = True '(0,0),0)
				End If
				
				LClosureBtns(6).Enabled = True '(0,6),0)
				' While a style is loading (gbLoadStyle True) the saved closure is kept; otherwise
				' the closure is forced to 6 "Side Zipper".
				If Not (gbLoadStyle) Then
					udtStyle.LClosure = 6 '(0,6),0)
					udtStyleText.LClosure = "Side Zipper"
					LClosureBtns(udtStyle.LClosure).Checked = True
				End If
				
			Case "Circle", "Handkerchief", "Chevron", "Flounced", "Asymmetrical"
				EnableLowerClosures(False)
				
				LClosureBtns(1).Enabled = True '(0,1),0)
				LClosureBtns(6).Enabled = True '(0,6),0)
				
				If Not (gbLoadStyle) Then
					udtStyle.LClosure = 1 '(0,1),0)
					udtStyleText.LClosure = "Back Zipper"
					
					LClosureBtns(udtStyle.LClosure).Checked = True
				End If
				
			Case "Eight Panel"
				EnableLowerClosures(False)
				If Not (gbLoadStyle) Then
					udtStyle.LClosure = 1 '(0,1),0)
					udtStyleText.LClosure = "Back Zipper"

					LClosureBtns(udtStyle.LClosure).Checked = True
				End If
			' Unlike the styles above, Tiered and Cabana force closure 1 even while loading.
			Case "Tiered", "Cabana"
				EnableLowerClosures(False)
				LClosureBtns(0).Enabled = True '(0,0),0)
				LClosureBtns(1).Enabled = True '(0,1),0)
				LClosureBtns(6).Enabled = True '(0,6),0)
				If (udtStyle.LClosure <> 1) Then
					udtStyle.LClosure = 1 '(0,1),0)
					udtStyleText.LClosure = "Back Zipper"

					LClosureBtns(udtStyle.LClosure).Checked = True
				End If
			Case "Side Panel"
				EnableLowerClosures(True)

				' Side panel can't have back or front crease button
				LClosureBtns(16).Enabled = False '(0,16),0)
				LClosureBtns(15).Enabled = False '(0,15),0)
				LClosureBtns(6).Enabled = False '(0,6),0)
				Select Case udtStyle.LClosure
					Case 6, 15, 16
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper"

						LClosureBtns(udtStyle.LClosure).Checked = True
				End Select

			Case "Scarf Hem", "Contoured"
				EnableLowerClosures(True)

				LClosureBtns(16).Enabled = False '(0,16),0)
				LClosureBtns(15).Enabled = False '(0,15),0)
				Select Case udtStyle.LClosure
					Case 15, 16
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper"

						LClosureBtns(udtStyle.LClosure).Checked = True
				End Select

			' These styles force closure 0 here, but the waist fit stage below moves 0 to 1. Style
			' "Sarong" with waist fit 3 ends at closure 1 "Back Zipper".
			Case "Wrap", "Slash Waist", "Stretch Yoke", "Sarong"
				EnableLowerClosures(False)
				udtStyle.LClosure = 0 '(0,0)

				udtStyleText.LClosure = "No Closure"
				LClosureBtns(udtStyle.LClosure).Checked = True
		End Select
		
		' If they have selects Wrap as a style, the closure has to be a wrap closure:
		If udtStyleText.LStyle = "Wrap" Then '9 Then
			udtStyle.LClosure = 4
			udtStyleText.LClosure = "Wrap Front"
			LClosureBtns(udtStyle.LClosure).Checked = True
		Else
			If udtStyle.LClosure = 4 Then
				udtStyle.LClosure = 0 '(0,0)
				udtStyleText.LClosure = "No Closure"
				LClosureBtns(udtStyle.LClosure).Checked = True
			End If
		End If
		
		' Waist fits 1 and 2 never allow closure 0, so a current 0 becomes 1 "Back Zipper". Other
		' fits allow 0 except for the four styles that need a closure.
		Select Case udtStyle.WaistFit
			Case 1, 2
				LClosureBtns(0).Enabled = False
				Select Case udtStyle.LClosure
					Case 0
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper" ' (0,1),0)
						LClosureBtns(udtStyle.LClosure).Checked = True
				End Select
			Case Else
				Select Case udtStyleText.LStyle
					Case "Wrap", "Slash Waist", "Stretch Yoke", "Sarong"
						LClosureBtns(0).Enabled = False
						Select Case udtStyle.LClosure
							Case 0
								udtStyle.LClosure = 1
								udtStyleText.LClosure = "Back Zipper" ' (0,1),0)
								LClosureBtns(udtStyle.LClosure).Checked = True
						End Select
					Case Else
						LClosureBtns(0).Enabled = True
				End Select
		End Select
		
	End Sub
	
	''**********************************************************************
	''
	''Name: EnableSkirtWaistlinesByStyle
	''
	''Purpose: Enables the waistline buttons by style.
	''
	''Example Call: Call EnableSkirtWaistlinesByStyle
	''
	''**********************************************************************
	Friend Sub EnableSkirtWaistlinesByStyle()
		' Two passes over the style text: the first controls the waist drop and side-seam move
		' combos, the second the waistline buttons.
		Dim vName As String
		
		vName = udtStyleText.LStyle
		Select Case vName
			Case "Cabana", "Shirred", "Puzzle", "Gathered", "Circle", "Handkerchief", "Asymmetrical", "Eight Panel", "Scarf Hem", "Slash Waist", "Stretch Yoke", "Sarong"
				' For these styles the drops and move are disabled and the drops zeroed through
				' ResetWaistDropCombos(0, 0, 0). Other styles get them enabled with their values
				' unchanged.
				cmbSsMove.Enabled = False
				cmbCfDrop.Enabled = False
				cmbCbDrop.Enabled = False
				cmbSsDrop.Enabled = False
				ResetWaistDropCombos(0, 0, 0)
			Case Else
				cmbSsMove.Enabled = True
				cmbCfDrop.Enabled = True
				cmbCbDrop.Enabled = True
				cmbSsDrop.Enabled = True
				
		End Select
		
		Select Case udtStyleText.LStyle
			' All waistline buttons are disabled, yet the selection is still forced to 2
			' "Waistband", so these styles always end with that waistline.
			Case "Wrap", "Slash Waist"
				EnableWaistlines(False)
				udtStyle.LWaist = 2
				udtStyleText.LWaistline = "Waistband"
				WaistBtns(udtStyle.LWaist).Checked = True
			Case "Sarong", "Stretch Yoke"
				' The buttons are disabled but the current waistline is left as it is.
				EnableWaistlines(False)
			Case "Yoked", "Asymmetrical"
				EnableWaistlines(True)
				WaistBtns(5).Enabled = False
				If (udtStyle.LWaist = 5) Then
					udtStyle.LWaist = 1
					udtStyleText.LWaistline = "Casing"
					WaistBtns(udtStyle.LWaist).Checked = True
				End If
			Case "Pegged", "Gathered", "Eight Panel"
				EnableWaistlines(True)
				WaistBtns(5).Enabled = False
				WaistBtns(7).Enabled = False
				If ((udtStyle.LWaist = 5) Or (udtStyle.LWaist = 7)) Then
					udtStyle.LWaist = 1
					udtStyleText.LWaistline = "Casing"
					WaistBtns(udtStyle.LWaist).Checked = True
				End If
			Case "Side Panel", "Shirred"
				EnableWaistlines(True)
				WaistBtns(7).Enabled = False
				If (udtStyle.LWaist = 7) Then
					udtStyle.LWaist = 1
					udtStyleText.LWaistline = "Casing"
					WaistBtns(udtStyle.LWaist).Checked = True
				End If
			' Only waistlines 2 and 6 are allowed; anything else becomes 2 "Waistband". A
			' waistline of 6 is kept.
			Case "Circle", "Handkerchief"
				EnableWaistlines(False)
				WaistBtns(2).Enabled = True
				WaistBtns(6).Enabled = True
				If ((udtStyle.LWaist <> 2) And (udtStyle.LWaist <> 6)) Then
					udtStyle.LWaist = 2
					udtStyleText.LWaistline = "Waistband"
					WaistBtns(udtStyle.LWaist).Checked = True
				End If
				
			Case Else
				EnableWaistlines(True)
				
		End Select
	End Sub
	
	
	''**********************************************************************
	''
	''Name: SetSkirtYokeOptions
	''
	''Purpose: Sets the options for skirt yokes.
	''
	''Example Call: Call SetSkirtYokeOptions
	''
	''**********************************************************************
	Friend Sub SetSkirtYokeOptions()
		
		' Only garment types 3 and 8 are handled. For other types, and for yoke code 4 or any code
		' not listed, nothing changes apart from the gathers and pleat width reset.
		Select Case giGarmentType
			Case 3
				cmbSkirtGathers.Enabled = False '0
				cmbPleatWidth.Enabled = False
				Select Case udtStyle.LYoke
					Case 1 ' Straight
						AllFormSettings.EnableHemlineSweep(True)
						AllFormSettings.EnableHemShape(True)
					Case 3 ' Gored
						AllFormSettings.EnableHemlineSweep(True)
						AllFormSettings.EnableHemShape(True)
						' The gored yoke cannot use hem shape 6; a current 6 falls back to 1
						' "Straight".
						HemShapeBtns(6).Enabled = False '(15,7),0)
						If (udtStyle.HemShape = 6) Then '(15,7),0)
							udtStyle.HemShape = 1 '(15,1),0)
							udtStyleText.HemShape = "Straight"
							HemShapeBtns(udtStyle.HemShape).Checked = True '(15,1)
						End If
					Case 2 ' Gathered
						AllFormSettings.EnableHemlineSweep(False)
						AllFormSettings.EnableHemShape(False)
						cmbSkirtGathers.Enabled = True
					Case 5, 6, 7 ' Bias
						AllFormSettings.EnableHemlineSweep(False)
						AllFormSettings.EnableHemShape(False)
				End Select
			' Garment type 8 also sets closures and the center front and back extensions from the
			' yoke, and the gored yoke here also enables hem treatment.
			Case 8
				cmbSkirtGathers.Enabled = False '0
				cmbPleatWidth.Enabled = False
				
				Select Case udtStyle.LYoke
					Case 1 ' Straight
						AllFormSettings.EnableHemlineSweep(True)
						AllFormSettings.EnableHemShape(True)
						EnableLowerClosures(True)
						cmbCfExtension.Enabled = True
						cmbCbExtension.Enabled = True
						
					Case 2 ' Gathered
						AllFormSettings.EnableHemlineSweep(False)
						AllFormSettings.EnableHemShape(False)
						EnableLowerClosures(True)
						cmbSkirtGathers.Enabled = True
						cmbCfExtension.Enabled = True
						cmbCbExtension.Enabled = True
					Case 3 ' Gored
						AllFormSettings.EnableHemlineSweep(True)
						AllFormSettings.EnableHemTreatment(True)
						AllFormSettings.EnableHemShape(True)
						
						EnableLowerClosures(True)
						HemShapeBtns(6).Enabled = False '(15,7),0)
						If (udtStyle.HemShape = 6) Then '(15,7),0)
							udtStyle.HemShape = 1 '(15,1),0)
							udtStyleText.HemShape = "Straight"
							HemShapeBtns(udtStyle.HemShape).Checked = True '(15,1)
						End If
						cmbCfExtension.Enabled = True
						cmbCbExtension.Enabled = True
						
					' Bias yokes turn off every lower closure and set closure 1 "Back Zipper"
					' whatever the current closure.
					Case 5, 6, 7 ' Bias
						AllFormSettings.EnableHemlineSweep(False)
						AllFormSettings.EnableHemShape(False)
						EnableLowerClosures(False)
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper"
						LClosureBtns(udtStyle.LClosure).Checked = True
						cmbCfExtension.Enabled = False
						cmbCbExtension.Enabled = False
				End Select
		End Select
		
	End Sub
	
	''**********************************************************************
	''
	''Name: SetSkirtGores
	''
	''Purpose: Sets the options if the number of gores is changed.
	''
	''Example Call: Call SetSkirtGores
	''
	''**********************************************************************
	Friend Sub SetSkirtGores()
		' Train style 1 is allowed with one gore and blocked with two; a blocked selection falls
		' back to 0 "No Train". Other gore counts change nothing.
		Select Case giGarmentType
			Case 3
				Select Case udtStyle.NumGores
					Case 1 ' 1 Gore
						TrainStyleBtns(1).Enabled = True '(0,1)
					Case 2 ' 2 Gores
						' Disable the cut on button if: Pant Front or 2 Gores is selected
						TrainStyleBtns(1).Enabled = False '(0,1)
						If (udtStyle.TrainStyle = 1) Then
							udtStyle.TrainStyle = 0
							udtStyleText.TrainStyle = "No Train"
							TrainStyleBtns(udtStyle.TrainStyle).Checked = True
						End If
				End Select
			Case 8
				Select Case udtStyle.NumGores
					Case 1 ' 1 gore
						' For garment type 8, closures 3 and 4 are enabled for both one and two
						' gores.
						LClosureBtns(3).Enabled = True
						LClosureBtns(4).Enabled = True
						TrainStyleBtns(1).Enabled = True
					Case 2 ' 2 Gores
						LClosureBtns(3).Enabled = True
						LClosureBtns(4).Enabled = True
						' Disable the cut on button if: Pant Front or 2 Gores is selected
						TrainStyleBtns(1).Enabled = False '(0,1)
						If (udtStyle.TrainStyle = 1) Then
							udtStyle.TrainStyle = 0
							udtStyleText.TrainStyle = "No Train"
							TrainStyleBtns(udtStyle.TrainStyle).Checked = True
						End If
				End Select
		End Select
		
	End Sub
	
	
	''**********************************************************************
	''
	''Name: SetSkirtHemSweepOptions
	''
	''Purpose: Sets the options if the type of hem sweep button is selected.
	''
	''Example Call: Call SetSkirtHemSweepOptions
	''
	''**********************************************************************
	Friend Sub SetSkirtHemSweepOptions()
		
		' The pleat and train options are rebuilt before the hem sweep branch, so the
		' sweep-specific changes below override them.
		Try
			
			'Replaces SetSkirtPleatLines
			EnableSkirtPleatsByStyle()
			EnableTrainsByStyle()
			
			Select Case udtStyle.HemlineSweep
				Case 1 ' Fitted hem
					If gbSetHemShape = False Then
						EnableHemShapeByStyle()
					End If
					' A fitted hem re-enables wrap shape only when the closure is 4 "Wrap Front".
					If udtStyle.LClosure = 4 Then
						AllFormSettings.EnableSkirtWrapShape(True)
					End If
					cmbFlare.Enabled = False
					cmbFlareDepth.Enabled = False
				Case 2 ' Flared
					' A flared hem drops the hem shape choices and forces wrap shape 1 "Straight",
					' replacing any earlier choice, with wrap shape 6 blocked.
					AllFormSettings.EnableHemShape(False)
					
					WrapShapeBtns(6).Enabled = False '(1,7),0)
					
					udtStyle.SkirtWrapShape = 1
					udtStyleText.SkirtWrapShape = "Straight"
					WrapShapeBtns(1).Checked = True
					TrainStyleBtns(1).Enabled = False '(0,1)
					If (udtStyle.TrainStyle = 1) Then
						udtStyle.TrainStyle = 0
						udtStyleText.TrainStyle = "No Train"
						TrainStyleBtns(udtStyle.TrainStyle).Checked = True
					End If
					
					Select Case udtStyleText.LStyle
						Case "Gored"
							cmbFlareDepth.Enabled = True
							' Flare depth is capped at the finished length minus 3. With FinLength
							' 25 and FlareDepth 24 it becomes 22, and the text shows CInt(22 *
							' dUnits), rounded to a whole number.
							If (udtSetting.FlareDepth > (udtSetting.FinLength - 3)) Then
								udtSetting.FlareDepth = udtSetting.FinLength - 3
								cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString()
							End If
							cmbFDartPosition.Enabled = True
							cmbBDartPosition.Enabled = True
							
							
						' Yoked styles allow flare depth only with yoke code 3.
						Case "Yoked"
							If (udtStyle.LYoke = 3) Then
								cmbFlareDepth.Enabled = True
							Else
								cmbFlareDepth.Enabled = False
							End If
						Case "Stretch Yoke"
							cmbFlareDepth.Enabled = False
						Case Else
							cmbFlareDepth.Enabled = True
					End Select
					cmbFlare.Enabled = True
					
			End Select
			
		Catch ex As Exception
			
			Dim CurrMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(CurrMethod, ex)
			
		End Try
		
	End Sub
	
	''**********************************************************************
	''
	''Name: SetSkirtWaistlineOptions
	''
	''Purpose: Sets the options if the waistline button is clicked.
	''
	''Example Call: Call SetSkirtWaistlineOptions
	''
	''**********************************************************************
	Friend Sub SetSkirtWaistlineOptions()
		
		' Unlike the other handlers, this one only disables closures; buttons it turns off stay
		' off until a routine such as EnableSkirtClosuresByStyle runs again.
		Try
			
			'This function replaces SetPantSelectedWaistline
			
			cmbCfDrop.Enabled = True
			cmbCbDrop.Enabled = True
			cmbSsDrop.Enabled = True
			
			' **** Enable trains by style for the bodice'
			If (udtStyle.LWaist <> 5) Then
				EnableTrainsByStyle()
			Else
				TrainStyleBtns(1).Enabled = False
				If (udtStyleText.TrainStyle = "Cut On") Then
					udtStyle.TrainStyle = 0
					udtStyleText.TrainStyle = "No Train"
					TrainStyleBtns(udtStyle.TrainStyle).Checked = True
				End If
			End If
			
			' The waistband combo is enabled for every waistline and then disabled again for
			' waistline 5.
			cmbWaistband.Enabled = True
			
			Select Case udtStyle.LWaist
				' Waistlines 1 and 3 clear both center box pleats in the checkboxes and in
				' udtStyle, so no stale pleat flag survives.
				Case 1
					' Waistband waistline doesn't use the BoxPleat option, the waistband shell does,
					' so cannot allow a box pleat and waistband.
					chkCfBoxPleat.Enabled = False
					chkCfBoxPleat.Checked = False
					udtStyle.CFBoxPleat = False
					chkCbBoxPleat.Enabled = False
					chkCbBoxPleat.Checked = False
					udtStyle.CbBoxPleat = False
				Case 3
					' Facing waistline doesn't use the BoxPleat option.
					chkCfBoxPleat.Enabled = False
					chkCfBoxPleat.Checked = False
					udtStyle.CFBoxPleat = False
					chkCbBoxPleat.Enabled = False
					chkCbBoxPleat.Checked = False
					udtStyle.CbBoxPleat = False
					
					LClosureBtns(16).Enabled = False
					If (udtStyle.LClosure = 16) Then
						udtStyle.LClosure = 1
						udtStyleText.LClosure = "Back Zipper"
						LClosureBtns(udtStyle.LClosure).Checked = True
					End If
				' Waistlines 5 and 7 block closures 0, 15 and 16; waistline 6 blocks only 15 and
				' 16. Any blocked selection becomes 1 "Back Zipper".
				Case 5
					cmbWaistband.Enabled = False
					LClosureBtns(0).Enabled = False '(0,0),0)
					LClosureBtns(15).Enabled = False '(0,15),0)
					LClosureBtns(16).Enabled = False '(0,16),0)
					Select Case udtStyle.LClosure
						Case 0, 15, 16
							udtStyle.LClosure = 1
							udtStyleText.LClosure = "Back Zipper"
							LClosureBtns(udtStyle.LClosure).Checked = True
					End Select
				Case 6
					LClosureBtns(15).Enabled = False '(0,15),0)
					LClosureBtns(16).Enabled = False '(0,16),0)
					Select Case udtStyle.LClosure
						Case 15, 16
							udtStyle.LClosure = 1
							udtStyleText.LClosure = "Back Zipper"
							LClosureBtns(udtStyle.LClosure).Checked = True
					End Select
				Case 7
					LClosureBtns(0).Enabled = False '0
					LClosureBtns(15).Enabled = False '(0,15),0)
					LClosureBtns(16).Enabled = False '(0,16),0)
					Select Case udtStyle.LClosure
						Case 0, 15, 16
							udtStyle.LClosure = 1
							udtStyleText.LClosure = "Back Zipper"
							LClosureBtns(udtStyle.LClosure).Checked = True
					End Select
				Case Else
			End Select
			
		Catch ex As Exception
			
			Dim CurrMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(CurrMethod, ex)
			
		End Try
		
	End Sub
	
	''**********************************************************************
	''
	''Name: EnableSkirtPleatsByStyle
	''
	''Purpose: Enables the pleats by style.
	''
	''Example Call: Call EnableSkirtPleatsByStyle
	''
	''**********************************************************************
	Friend Sub EnableSkirtPleatsByStyle()
		
		' Outside a style load all five pleat checkboxes are disabled, unchecked and cleared in
		' udtStyle. During a load the saved flags stay, and the code below can only add enables.
		Try
			
			If gbLoadStyle = False Then
				chkCfBoxPleat.Enabled = False
				chkFKickPleat.Enabled = False
				chkCbBoxPleat.Enabled = False
				chkBKickPleat.Enabled = False
				chkSfBoxPleat.Enabled = False
				
				chkCfBoxPleat.Checked = False
				chkFKickPleat.Checked = False
				chkCbBoxPleat.Checked = False
				chkBKickPleat.Checked = False
				chkSfBoxPleat.Checked = False
				
				udtStyle.CFBoxPleat = False
				udtStyle.CbBoxPleat = False
				udtStyle.FKickPleat = False
				udtStyle.BKickPleat = False
				udtStyle.SsBoxPleat = False
			End If
			
			' Pleats are offered only for hem shape 1; for any other shape every pleat option
			' stays as set above.
			If udtStyle.HemShape = 1 Then
				' The closure picks which pleats apply: 3, 4, 5 or 13 give a back box pleat, 2
				' adds a front kick pleat, 1 gives a front box pleat and back kick pleat, 0 or 6
				' give both box pleats. The side box pleat also needs hem sweep 1.
				Select Case udtStyle.LClosure
					Case 3, 4, 5, 13
						Select Case udtStyleText.LStyle
							Case "Yoked"
								Select Case udtStyleText.LYoke
									Case "Straight", "Gored" 'pant skirt yoke pleats
										chkCbBoxPleat.Enabled = True '(10,1),0)
										If udtStyle.HemlineSweep = 1 Then '(4,1),0)
											chkSfBoxPleat.Enabled = True '(10,4),0)
										End If
								End Select
							Case "Classic", "Gored" 'Pant skirt non-yoked pleats non lapped closure
								' Strange but necessary: Box pleats cannot be on trouser 2 gores skirts with trains
								If Not ((udtStyle.TrainStyle = 1)) Then '(0,1),0)
									chkCbBoxPleat.Enabled = True '(10,1),0)
								End If
								If udtStyle.HemlineSweep = 1 Then '(4,1),0)
									chkSfBoxPleat.Enabled = True '(10,4),0)
								End If
							Case "Gathered" 'Pant skirt non-yoked pleats (1 gore only) non lapped closure
								chkCbBoxPleat.Enabled = True '(10,1),0)
						End Select
					Case 2
						Select Case udtStyleText.LStyle
							Case "Yoked" 'Pant skirt yoke pleats (1 gore only) lapped Closure
								Select Case udtStyleText.LYoke
									Case "Straight", "Gored"
										chkCbBoxPleat.Enabled = True '(10,1),0)
										chkFKickPleat.Enabled = True
										If udtStyle.HemlineSweep = 1 Then '(4,1),0)
											chkSfBoxPleat.Enabled = True '(10,4),0)
										End If
								End Select
							' With closure 2, style "Classic" and hem sweep 1, the back box, front
							' kick and side box pleats are all enabled.
							Case "Classic", "Gored" 'Pant skirt non-yoked pleats (1 gore only), lapped closure
								chkCbBoxPleat.Enabled = True '(10,1),0)
								chkFKickPleat.Enabled = True

								If (udtStyle.HemlineSweep = 1) Then
									chkSfBoxPleat.Enabled = True '(10,4),0)
								End If
							Case "Gathered"
								chkCbBoxPleat.Enabled = True '(10,1),0)
								chkFKickPleat.Enabled = True
						End Select
					Case 1
						Select Case udtStyleText.LStyle
							Case "Yoked"
								Select Case udtStyleText.LYoke
									Case "Straight", "Gored"
										chkCfBoxPleat.Enabled = True '(2,1),0)
										chkBKickPleat.Enabled = True
										If udtStyle.HemlineSweep = 1 Then '(4,1),0)
											chkSfBoxPleat.Enabled = True '(10,4),0)
										End If
								End Select
							Case "Classic", "Gored"
								chkCfBoxPleat.Enabled = True '(2,1),0)
								chkBKickPleat.Enabled = True '(2,1),0)
								If udtStyle.HemlineSweep = 1 Then
									chkSfBoxPleat.Enabled = True
								End If
							Case "Gathered"
								chkCfBoxPleat.Enabled = True '(2,1),0)
								chkBKickPleat.Enabled = True '(2,1),0)
							Case "Asymmetrical"
								chkBKickPleat.Enabled = True '(2,1),0)
						End Select
					Case 0, 6
						Select Case udtStyleText.LStyle
							Case "Classic", "Gored" 'Pant skirt non-yoked pleats (1 gore only), 'open closure
								chkCfBoxPleat.Enabled = True '(2,1),0)
								chkCbBoxPleat.Enabled = True '(10,1,0)
								If udtStyle.HemlineSweep = 1 Then '(4,1),0)
									chkSfBoxPleat.Enabled = True '(10,4),0)
								End If
							Case "Gathered"
								chkCfBoxPleat.Enabled = True '(2,1),0)
								chkCbBoxPleat.Enabled = True '(10,1,0)
						End Select
				End Select
			End If
			
		Catch ex As Exception
			
			Dim CurrMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(CurrMethod, ex)
			
		End Try
		
	End Sub
	
	''**********************************************************************
	''
	''Name: SetDressWaistSkirtStyles
	''
	''Purpose: Reset skirt and pant button options if we are switching to
	''        a two piece dress
	''
	''Example Call: Call SetDressWaistSkirtStyles
	''
	''**********************************************************************
	Friend Sub SetDressWaistSkirtStyles()
		
		' Uses a shorter sequence than ResetSkirtStyles: no waist fit, waistline or closure
		' refresh and no wrap shape reset, dress pleats instead of skirt pleats, and trains after
		' the initial style settings.
		Try
			
			EnableSkirtStyleSettings()
			EnableHemSweepByStyle()
			
			If gbSetHemShape = False Then
				EnableHemShapeByStyle()
			End If
			If gbSetHemTreatment = False Then
				EnableHemlineTreatmentByStyle()
			End If
			EnableCenterExtensionByStyle()
			EnableDressSkirtPleatsByStyle()
			
			EnableInitialSkirtStyleSettings()
			EnableTrainsByStyle()
			
			' When ULength is 3 and the numeric LStyle code is one of those listed, the front and
			' back dress waist styles are disabled; this test uses the numeric code, while the
			' other routines compare the style text.
			If udtStyle.ULength = 3 Then
				Select Case udtStyle.LStyle
					Case 3, 5, 6, 7, 8, 10, 11, 13, 16 'Currently this is a copy of the strapless case. If we
						' add gathers and shirs then,
						' the front and back should not be gathered or shirred.
						AllFormSettings.EnableFrontDressWaistStyles(False)
						AllFormSettings.EnableBackDressWaistStyles(False)
				End Select
			End If
			
			
		Catch ex As Exception
			
			Dim CurrMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(CurrMethod, ex)
			
		End Try
		
	End Sub
	
	
End Module
