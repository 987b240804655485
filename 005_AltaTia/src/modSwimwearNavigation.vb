''' <summary>
''' Keeps the swimwear style controls consistent with one another. Each routine reads the current
''' choice from udtStyle or udtStyleText and enables or disables the matching buttons and combo
''' boxes. When a choice has become unavailable, it switches the selection to a fallback and checks
''' that fallback's button. The rules run in both directions: a Flounced bodice or styleline 2 rules
''' out leg cut 5, and leg cut 5 rules out bodice button 4.
''' </summary>
Module modSwimwearNavigation
	''' <summary>
	''' Styleline is reset to 1 ("None"), and the dart buttons are disabled before the per-bodice
	''' rules run. As a result, only Tank with UStyle 1 reopens the dart choices.
	''' </summary>
	Friend Sub SetSwimwearBodiceStyles()

		cmbFNeckDepth.Enabled = True
		cmbBNeckDepth.Enabled = True
		cmbStrapWidth.Enabled = True
		cmbCrotchWidth.Enabled = True
		cmbRuffleWidth.Enabled = False
		If udtStyle.UStyle = 1 Then
			LeotardLegCutBtns(1).Enabled = True
			LeotardLegCutBtns(2).Enabled = True
			LeotardLegCutBtns(3).Enabled = True
			LeotardLegCutBtns(4).Enabled = True
			LeotardLegCutBtns(5).Enabled = True
		End If
		UFDartBtns(1).Enabled = False
		UFDartBtns(2).Enabled = False
		UFDartBtns(3).Enabled = False
		udtStyle.Styleline = 1
		udtStyleText.Styleline = "None"
		UFDartBtns(1).Checked = True

		Select Case udtStyleText.BodiceStyle
			Case "Tank"
				udtStyle.FNeckline = 2
				udtStyle.BNeckline = 2
				ChangeFrontNeckDepth()
				ChangeBackNeckDepth()

				If udtStyle.UStyle = 1 Then
					UFDartBtns(1).Enabled = True
					UFDartBtns(2).Enabled = True
					UFDartBtns(3).Enabled = True
				End If
			Case "Bandeau"
				cmbFNeckDepth.Enabled = False
				cmbBNeckDepth.Enabled = False
				cmbStrapWidth.Enabled = True
			Case "Halter"
				cmbStrapWidth.Enabled = False
				cmbFNeckDepth.Enabled = False
				cmbBNeckDepth.Enabled = False
			Case "Flounced"
				udtStyle.FNeckline = 2
				udtStyle.BNeckline = 2
				ChangeFrontNeckDepth()
				ChangeBackNeckDepth()
				LeotardLegCutBtns(5).Enabled = False
				' Flounced disables leg cut 5, so a current selection of 5 falls back to 1 ("Hip
				' Cut") and its button is checked.
				Select Case udtStyle.LeotardLegStyle
					Case 5
						udtStyle.LeotardLegStyle = 1
						udtStyleText.LeotardLegStyle = "Hip Cut"
						LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End Select

				cmbRuffleWidth.Enabled = True
				' CInt rounds HipDepth to the nearest integer, with .5 going to the even
				' neighbour, so 10.5 gives 10 and 11.5 gives 12.
				udtSetting.FinLength = CInt(udtSetting.HipDepth)
			Case "Cut Out"
				udtStyle.FNeckline = 1
				udtStyle.BNeckline = 1
				ChangeFrontNeckDepth()
				ChangeBackNeckDepth()
		End Select
	End Sub
	''' <summary>
	''' A selected leg cut 5 disables bodice button 4 and moves bodice style 4 back to 1 ("Tank").
	''' Any other leg cut re-enables button 4, but only when UStyle is 1.
	''' </summary>
	Friend Sub SetSwimLeotardLegStyle()

		Select Case udtStyle.LeotardLegStyle
			Case 5
				BodiceStyleBtns(4).Enabled = False
				If udtStyle.BodiceStyle = 4 Then
					udtStyle.BodiceStyle = 1
					udtStyleText.BodiceStyle = "Tank"
					BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
				End If
			Case Else
				If udtStyle.UStyle = 1 Then BodiceStyleBtns(4).Enabled = True
		End Select
	End Sub
	Friend Sub SetSwimwearPantyStyleOptions()

		' A panty style text outside these listed cases leaves every control unchanged.
		Select Case udtStyleText.LStyle
			Case "Briefs", "Hip Huggers", "Bikinis"
				cmbCrotchWidth.Enabled = True
				LeotardLegCutBtns(1).Enabled = True
				LeotardLegCutBtns(2).Enabled = True
				LeotardLegCutBtns(3).Enabled = True
				LeotardLegCutBtns(4).Enabled = True
				LeotardLegCutBtns(5).Enabled = False
			Case "Shorty"
				cmbCrotchWidth.Enabled = False
				LeotardLegCutBtns(1).Enabled = False
				LeotardLegCutBtns(2).Enabled = False
				LeotardLegCutBtns(3).Enabled = False
				LeotardLegCutBtns(4).Enabled = False
				LeotardLegCutBtns(5).Enabled = False
			Case "String Bikini"
				cmbCrotchWidth.Enabled = True
				LeotardLegCutBtns(1).Enabled = False
				LeotardLegCutBtns(2).Enabled = False
				LeotardLegCutBtns(3).Enabled = False
				LeotardLegCutBtns(4).Enabled = False
				LeotardLegCutBtns(5).Enabled = False
		End Select

	End Sub
	''' <summary>
	''' Styleline 2 excludes leg cut 5 and falls back to Hip Cut, like the Flounced bodice case. Any
	''' other styleline re-enables leg cut 5.
	''' </summary>
	Friend Sub SetSwimStylelineOptions()

		Select Case udtStyle.Styleline
			Case 2
				LeotardLegCutBtns(5).Enabled = False
				If udtStyle.LeotardLegStyle = 5 Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End If
			Case Else
				LeotardLegCutBtns(5).Enabled = True
		End Select

	End Sub
End Module
