' Enables or disables the front and back neckline option buttons, then refreshes the neckline
' combos through EnableNecklineCombos. EnableFrontNecklinesNoReset only toggles the listed front
' buttons and never clears a selection. EnableBackNecklines toggles the back buttons and may clear
' the back choice through ResetBackNecklineOption, depending on the upper style text, the front
' neckline and gbLoadStyle. Its errors are passed to GeneralError.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modNecklineNavigation
	
	''' <summary>
	''' Indices not listed here, such as 1, 2, 31 and 32, keep their current Enabled state.
	''' </summary>
	Friend Sub EnableFrontNecklinesNoReset(ByVal bEnabled As Boolean)
		FNeckBtns(3).Enabled = bEnabled
		FNeckBtns(16).Enabled = bEnabled
		FNeckBtns(4).Enabled = bEnabled
		FNeckBtns(33).Enabled = bEnabled
		FNeckBtns(17).Enabled = bEnabled
		FNeckBtns(5).Enabled = bEnabled
		FNeckBtns(6).Enabled = bEnabled
		FNeckBtns(7).Enabled = bEnabled
		FNeckBtns(8).Enabled = bEnabled
		FNeckBtns(9).Enabled = bEnabled
		FNeckBtns(10).Enabled = bEnabled
		FNeckBtns(11).Enabled = bEnabled
		FNeckBtns(12).Enabled = bEnabled
		FNeckBtns(13).Enabled = bEnabled
		FNeckBtns(14).Enabled = bEnabled
		FNeckBtns(15).Enabled = bEnabled
		FNeckBtns(24).Enabled = bEnabled
		FNeckBtns(25).Enabled = bEnabled
		FNeckBtns(26).Enabled = bEnabled
		FNeckBtns(27).Enabled = bEnabled
		FNeckBtns(28).Enabled = bEnabled
		FNeckBtns(29).Enabled = bEnabled
		FNeckBtns(30).Enabled = bEnabled
		FNeckBtns(22).Enabled = bEnabled
		FNeckBtns(20).Enabled = bEnabled
		FNeckBtns(21).Enabled = bEnabled
		FNeckBtns(23).Enabled = bEnabled
		FNeckBtns(18).Enabled = bEnabled
		FNeckBtns(19).Enabled = bEnabled
		FNeckBtns(34).Enabled = bEnabled
		FNeckBtns(35).Enabled = bEnabled

		EnableNecklineCombos()

	End Sub
	
	Friend Sub EnableBackNecklines(ByVal bEnabled As Boolean)
		
		Try
			
			BNeckBtns(1).Enabled = bEnabled
			BNeckBtns(2).Enabled = bEnabled
			BNeckBtns(3).Enabled = bEnabled
			BNeckBtns(5).Enabled = bEnabled
			BNeckBtns(6).Enabled = bEnabled
			BNeckBtns(4).Enabled = bEnabled
			BNeckBtns(14).Enabled = bEnabled
			BNeckBtns(8).Enabled = bEnabled
			BNeckBtns(9).Enabled = bEnabled
			BNeckBtns(7).Enabled = bEnabled
			'Set style buttons as appropriate

			If bEnabled = False And gbLoadStyle = False Then
				Select Case udtStyleText.UStyle
					Case "Strapped", "Off Shoulder", "Sundress", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Bustier"
						'do nothing
					Case Else
						Select Case udtStyle.FNeckline
							Case 7, 15, 22, 23, 31 'do nothing
							Case Else
								If Not gbLoadStyle Then
									If udtStyle.FNeckline = 33 And udtStyle.BNeckline = 17 Then
										'do nothing
									Else
										ResetBackNecklineOption()
									End If
								End If
						End Select
				End Select
			End If

			Select Case udtStyleText.UStyle
				' Raglan turns back buttons 1, 2, 3 and 6 on again even when bEnabled is False,
				' but the next Select can still turn them off, for example with front 4.
				Case "Raglan"
					BNeckBtns(1).Enabled = True
					BNeckBtns(2).Enabled = True
					BNeckBtns(3).Enabled = True
					BNeckBtns(6).Enabled = True
				Case Else 'do nothing
			End Select

			' These front necklines disable every back button and clear the back choice even
			' during a style load, including 7, 15, 22 and 23, which were skipped above. Front 33
			' paired with back 17 keeps its back choice.
			Select Case udtStyle.FNeckline 'make sure these buttons are disabled, or reset option
				Case 4, 7, 11, 12, 14, 15, 17, 19, 22, 23, 33, 34, 35
					' bEnabled is ByVal, so this reassignment does not reach the caller.
					bEnabled = False
					BNeckBtns(1).Enabled = bEnabled
					BNeckBtns(2).Enabled = bEnabled
					BNeckBtns(3).Enabled = bEnabled
					BNeckBtns(5).Enabled = bEnabled
					BNeckBtns(6).Enabled = bEnabled
					BNeckBtns(4).Enabled = bEnabled
					BNeckBtns(14).Enabled = bEnabled
					BNeckBtns(8).Enabled = bEnabled
					BNeckBtns(9).Enabled = bEnabled
					BNeckBtns(7).Enabled = bEnabled

					If Not (udtStyle.FNeckline = 33 And udtStyle.BNeckline = 17) Then
						ResetBackNecklineOption()
					End If
			End Select
			
			EnableNecklineCombos()

		Catch ex As Exception
			' On any exception the combo refresh below the failing line is skipped, and the error
			' goes to GeneralError under this method's name.
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sProcName, ex)
		End Try
	End Sub
	
End Module
