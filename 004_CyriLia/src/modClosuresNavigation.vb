''' <summary>
''' Decides which front-closure choices the style form offers and keeps the back closure, hem shape,
''' skirt style and button combo consistent with the chosen upper style. EnableClosuresByStyle is
''' the usual entry point. Unless the garment is a blazer, it first runs SetFrontClosureStyles, then
''' enables or disables the closure buttons for each upper style through EnableClosures.
''' SetFrontClosureStyles holds gbSetFrontClosure True while it works, so a nested
''' EnableClosuresByStyle call does not run it again. It also refreshes the necklines and collars
''' only when their own flags are clear. Each routine sends exceptions to GeneralError.
''' </summary>
Module modClosuresNavigation
	Friend Sub SetFrontClosureStyles()
		
		Try
			
			gbSetFrontClosure = True
			
			
			' A front covered zipper is moved to the back: the front becomes NoClosure and the
			' back becomes MiddleZipper. Any other front closure clears the back closure.
			If udtStyle.UClosure = eFrontClosureType.CoveredZipper Then
				udtStyle.UClosure = eFrontClosureType.NoClosure
				udtStyle.BClosure = eBackClosureType.MiddleZipper
			Else
				udtStyle.BClosure = eBackClosureType.NoClosure
			End If
			
			If Not gbSetFrontNeck Then
				Call EnableFrontNecklinesByStyle()
			End If
			If Not gbSetBackNeck Then
				Call EnableBackNecklinesByStyle()
			End If
			If Not gbSetCollars Then
				Call EnableCollarStylesByNeckline()
			End If
			' The upper styles listed here, and one-shoulder or ballerina bodices, get no hem
			' shape. Every other combination enables it.
			Select Case udtStyleText.UStyle
				Case "Scarf Wrap", "Sweatshirt", "Sports Top", "Bike Shirt", "Yoga Top", "Panel Shirt", "Hoodie", "Bodysuit", "Leotard"
					Call EnableHemShape(False)
				Case Else
					Select Case udtStyleText.BodiceStyle
						Case "One Shoulder", "Ballerina"
							Call EnableHemShape(False)
						Case Else
							Call EnableHemShape(True)
					End Select
			End Select
			
			'Skirt options changed when certain front styles are selected without a slit
			If (giGarmentType = eGarmentType.FullLengthSkirt) Then
				' Only mini and knee lengths are checked. For example, Lapels with a Circle skirt
				' resets the skirt to Classic in both the enum and the text, then checks the
				' Classic button so the form matches.
				Select Case udtStyle.ULength
					Case eNodeTypeMp.LengthMini, eNodeTypeMp.LengthKnee
						Select Case udtStyle.UClosure
							Case eFrontClosureType.MiddleSlit
								'handkerchief and flounce requires a slit closure
								Select Case udtStyleText.LStyle
									Case "Handkerchief", "Flounced"
										udtStyle.LStyle = eSkirtStyleType.Classic
										udtStyleText.LStyle = "Classic"
										' SkirtBtns is indexed by the skirt-style enum, so the
										' button for the new style is the one that gets checked.
										SkirtBtns(udtStyle.LStyle).Checked = True
								End Select
							Case eFrontClosureType.Lapels
								'circle, handkerchief and flounce requires a slit closure
								Select Case udtStyleText.LStyle
									Case "Circle", "Handkerchief", "Flounced"
										udtStyle.LStyle = eSkirtStyleType.Classic
										udtStyleText.LStyle = "Classic"
										SkirtBtns(udtStyle.LStyle).Checked = True
								End Select
						End Select
				End Select
			End If
			
			' The button combo applies only to lapels.
			If udtStyle.UClosure = eFrontClosureType.Lapels Then
				cmbButton.Enabled = True
			Else
				cmbButton.Enabled = False
			End If
			
			gbSetFrontClosure = False
			
		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
	End Sub
	
	'- Enables any Front-Closure styles available
	Friend Sub EnableClosuresByStyle()
		
		Try

			' Blazers skip the closure refresh. The guard also keeps this call from running while
			' a refresh is already in progress.
			If giGarmentType <> eGarmentType.Blazer Then
				If Not gbSetFrontClosure Then
					Call SetFrontClosureStyles()
				End If
			End If
			
			' Upper styles not listed here leave the closure buttons as they were.
			Select Case udtStyleText.UStyle
				Case "Classic"
					'classic blouse closures can't be used with halter styles
					Select Case udtStyleText.BodiceStyle
						Case "Ballerina", "One Shoulder"
							Call EnableClosures(False)
						Case Else
							Call EnableClosures(True)
					End Select
				Case "Bodysuit"
					Select Case udtStyleText.BodiceStyle
						Case "Ballerina", "One Shoulder"
							Call EnableClosures(False)
						Case Else
							Call EnableClosures(True)
								' Every closure is enabled first, and then Thong is turned off
								' again. A current Thong choice is reset to No Closure in both the
								' enum and the text.
								UClosureBtns(eFrontClosureType.Thong).Enabled = False
								If udtStyle.UClosure = eFrontClosureType.Thong Then
									udtStyle.UClosure = eFrontClosureType.NoClosure
									udtStyleText.UClosure = "No Closure"
									Call ResetFrontClosureOption()
							End If
					End Select
				Case "Leotard"
					Call EnableClosures(True)
							' Leotards block Thong and Lapels. A current choice of either falls
							' back to No Closure.
							UClosureBtns(eFrontClosureType.Thong).Enabled = False
							UClosureBtns(eFrontClosureType.Lapels).Enabled = False
							Select Case udtStyle.UClosure
								Case eFrontClosureType.Lapels, eFrontClosureType.Thong
									udtStyle.UClosure = eFrontClosureType.NoClosure
									udtStyleText.UClosure = "No Closure"
									Call ResetFrontClosureOption()
							End Select
				Case "Yoga Top", "Hoodie", "Scarf Wrap"
							Call EnableClosures(False)
							
				Case "Bike Shirt"
					Call EnableClosures(True)
							' Bike shirts block the covered zipper.
							UClosureBtns(eFrontClosureType.CoveredZipper).Enabled = False
							Select Case udtStyle.UClosure
								Case eFrontClosureType.CoveredZipper
									udtStyle.UClosure = eFrontClosureType.NoClosure
									udtStyleText.UClosure = "No Closure"
									Call ResetFrontClosureOption()
									
							End Select
				Case "Warm Up", "Dolman", "Panel Shirt", "Sweatshirt", "Sports Top"
							Call EnableClosures(True)
							
			End Select
			
		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Turns all five front-closure buttons on or off together before applying per-style
	''' exceptions.
	''' </summary>
	Friend Sub EnableClosures(ByVal bEnabled As Boolean)
		
		Try
			
			'Fabric=no closure & no closure button
			UClosureBtns(eFrontClosureType.NoClosure).Enabled = bEnabled
			UClosureBtns(eFrontClosureType.Lapels).Enabled = bEnabled
			UClosureBtns(eFrontClosureType.MiddleSlit).Enabled = bEnabled
			UClosureBtns(eFrontClosureType.CoveredZipper).Enabled = bEnabled
			UClosureBtns(eFrontClosureType.Thong).Enabled = bEnabled
			
			'leotard does not allow for closures
			If udtStyleText.UStyle = "Leotard" Then
				' This lock applies whatever bEnabled is, and the closure option is reset each
				' time.
				UClosureBtns(eFrontClosureType.Thong).Enabled = False
				UClosureBtns(eFrontClosureType.Lapels).Enabled = False
				Call ResetFrontClosureOption()
			End If
			
			' The button combo follows bEnabled only when Lapels is selected. Otherwise its state
			' is left unchanged.
			If udtStyle.UClosure = eFrontClosureType.Lapels Then
				cmbButton.Enabled = bEnabled
			End If
			
			'Print a default message
			If (Not bEnabled) And (Not gbLoadStyle) Then
				Call ResetFrontClosureOption()
			End If
			
		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
	End Sub
End Module
