' Keeps the swimwear style form's controls in line with the current style choices. Each sub reads
' the shared records udtStyle (numeric indices) and udtStyleText (display names) and enables or
' disables option buttons and combo boxes. When a selected option becomes unavailable, the sub
' moves the selection to a fallback, updates both records and checks the matching button. Branches
' mostly follow udtStyleText.UStyle ("Maillot", "Bikini", "Tankini") and udtStyleText.BodiceStyle.
' While gbLoadStyle is True, several default resets are skipped so that a loaded style keeps its
' choices.
#Region " MODULE OPTIONS "
Option Strict On
Option Explicit On
#End Region
Friend Module modSwimwearNavigation

	''' <summary>
	''' Restores baseline control states and calls SetSwimwearStyles for the full per-style setup.
	''' It then applies more per-style changes, which override SetSwimwearStyles wherever the two
	''' differ.
	''' </summary>
	Friend Sub ResetSwimwearStyles()

		'Leotard subs
		cmbFNeckDepth.Enabled = True
		cmbBNeckDepth.Enabled = True
		cmbStrapWidth.Enabled = False
		cmbCrotchWidth.Enabled = True

		cmbCrotchWidth.Enabled = True
		chkCrotchPanel.Enabled = True

		cmbShoulderHeight.Enabled = False
		cmbShoulderLength.Enabled = False
		cmbShoulderPoint.Enabled = False

		' Runs before the Select below, so the style cases there have the last word. For example,
		' SetSwimwearStyles enables the three LDartBtns for a Tankini, but the Tankini case here
		' disables them again and resets LDarts to 0.
		SetSwimwearStyles()
		AllFormSettings.EnableLeotardLegStyle(True)

		Select Case udtStyleText.UStyle
			Case "Maillot"
				AllFormSettings.EnableWaistLengths(True)
				AllFormSettings.EnableLeotardSkirt(False)
				' Maillot always ends with skirt index 0 and text "No Skirt" here, whatever its
				' waist length.
				udtStyle.LStyle = 0
				udtStyleText.LStyle = "No Skirt"
				LeotardLegCutBtns(5).Enabled = True
			Case "Bikini"
				AllFormSettings.EnableWaistLengths(False)
				AllFormSettings.EnableLeotardSkirt(False)
				' The skirt is disabled just above, and SetSwimwearPantyStyleOptions re-enables it
				' when PantyStyle is "Briefs". SetSwimwearDarts then applies the dart-dependent
				' limits on leg cuts and the back neck.
				SetSwimwearPantyStyleOptions()
				SetSwimwearDarts()
				udtStyle.LStyle = 0
				udtStyleText.LStyle = "No Skirt"

			Case "Tankini"
				AllFormSettings.EnableWaistLengths(True)
				Select Case udtStyle.ULength
					Case 0
						AllFormSettings.EnableLeotardSkirt(False)
					Case Else
						AllFormSettings.EnableLeotardSkirt(True)
				End Select
				LDartBtns(0).Enabled = False
				LDartBtns(1).Enabled = False
				LDartBtns(2).Enabled = False
				udtStyle.LDarts = 0
				udtStyleText.LDarts = "None"
				' An index and its text are kept as a pair, and the index is also the button array
				' position, so LDarts 0 must match the "None" button.
				LDartBtns(udtStyle.LDarts).Checked = True
				LeotardLegCutBtns(5).Enabled = False
				' Leg cut 5 is not allowed for a Tankini. A current selection of 5 falls back to 1
				' "Hip Cut", and that button is checked so the form matches the record.
				If udtStyle.LeotardLegStyle = 5 Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End If
		End Select

	End Sub


	''' <summary>
	''' Starts from a restrictive baseline (extensions, hip depth, panty stretch and leg cut 5 all
	''' off, waist fit disabled). Each UStyle case then turns on what that style allows, and the
	''' neck depths are recalculated at the end.
	''' </summary>
	Friend Sub SetSwimwearStyles()

		EnableSwimwearFrontNecklines(True)
		EnableSwimwearBackNecklines(True)

		AllFormSettings.EnableWaistFit(False, 1)

		cmbCfExtension.Enabled = False
		cmbCbExtension.Enabled = False
		cmbHipDepth.Enabled = False

		cmbPantyStretch.Enabled = False
		' Leg cut 5 is disabled for every style here and re-enabled only for Maillot further down.
		' A Maillot that had cut 5 is still moved to 1 "Hip Cut" first, and it stays at 1 even
		' though button 5 becomes available again.
		LeotardLegCutBtns(5).Enabled = False
		If udtStyle.LeotardLegStyle = 5 Then
			udtStyle.LeotardLegStyle = 1
			udtStyleText.LeotardLegStyle = "Hip Cut"
			LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
		End If

		' When no saved style is loading, every call resets the bodice to index 1 "Tank".
		If gbLoadStyle = False Then
			udtStyle.BodiceStyle = 1
			udtStyleText.BodiceStyle = "Tank"
			BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
		End If

		Select Case udtStyleText.UStyle
			Case "Maillot"
				' Passing False also resets the panty to "Briefs" when no style is loading.
				EnableSwimwearPantyStyles(False)
				AllFormSettings.EnableWaistLengths(True)
				' The skirt is reset only when there is no waistline. With ULength 1 or 2 the
				' current skirt is kept, and EnableLeotardSkirt is not called.
				If udtStyle.ULength = 0 Then
					AllFormSettings.EnableLeotardSkirt(False)
					udtStyle.LStyle = 0
					udtStyleText.LStyle = "No Skirt"
					SkirtBtns(udtStyle.LStyle).Checked = True
				End If

				' Each style has its own bodice buttons: Maillot allows 4, 5 and 12, Bikini allows
				' 8 to 11, and Tankini allows 12 of this group. No case here changes any other
				' bodice index.
				BodiceStyleBtns(4).Enabled = True
				BodiceStyleBtns(5).Enabled = True
				BodiceStyleBtns(12).Enabled = True
				BodiceStyleBtns(8).Enabled = False
				BodiceStyleBtns(9).Enabled = False
				BodiceStyleBtns(10).Enabled = False
				BodiceStyleBtns(11).Enabled = False
				LDartBtns(0).Enabled = False
				LDartBtns(1).Enabled = False
				LDartBtns(2).Enabled = False
				udtStyle.LDarts = 0
				udtStyleText.LDarts = "None"
				LDartBtns(udtStyle.LDarts).Checked = True
				cmbRaiseWaist.Enabled = False
				cmbLength.Enabled = False
				cmbCfDrop.Enabled = False
				LeotardLegCutBtns(5).Enabled = True
			Case "Bikini"
				EnableSwimwearPantyStyles(True)
				AllFormSettings.EnableWaistLengths(False)
				' A bikini can have a skirt only with "Briefs". Any other panty style forces "No
				' Skirt", the same rule that SetSwimwearPantyStyleOptions applies.
				Select Case udtStyleText.PantyStyle
					Case "Briefs"
						AllFormSettings.EnableLeotardSkirt(True)
					Case Else
						AllFormSettings.EnableLeotardSkirt(False)
						udtStyle.LStyle = 0
						udtStyleText.LStyle = "No Skirt"
						SkirtBtns(udtStyle.LStyle).Checked = True
				End Select
				BodiceStyleBtns(8).Enabled = True
				BodiceStyleBtns(9).Enabled = True
				BodiceStyleBtns(10).Enabled = True
				BodiceStyleBtns(11).Enabled = True
				BodiceStyleBtns(4).Enabled = False
				BodiceStyleBtns(5).Enabled = False
				BodiceStyleBtns(12).Enabled = False
				LDartBtns(0).Enabled = True
				LDartBtns(1).Enabled = True
				LDartBtns(2).Enabled = True
				cmbRaiseWaist.Enabled = True
				cmbLength.Enabled = False
				cmbPantyStretch.Enabled = True
				cmbCfDrop.Enabled = True
			Case "Tankini"
				EnableSwimwearPantyStyles(True)
				AllFormSettings.EnableWaistLengths(True)
				AllFormSettings.EnableWaistFit(True, 1)
				' For a Tankini with a waistline, the "No Skirt" button (index 0) is disabled and
				' the skirt is set to 1 "Classic". Without a waistline the skirt is forced to "No
				' Skirt".
				If udtStyle.ULength = 0 Then
					AllFormSettings.EnableLeotardSkirt(False)
					udtStyle.LStyle = 0
					udtStyleText.LStyle = "No Skirt"
					SkirtBtns(udtStyle.LStyle).Checked = True
				Else
					AllFormSettings.EnableLeotardSkirt(True)
					SkirtBtns(0).Enabled = False
					udtStyle.LStyle = 1
					udtStyleText.LStyle = "Classic"
					SkirtBtns(udtStyle.LStyle).Checked = True
				End If
				BodiceStyleBtns(12).Enabled = True
				BodiceStyleBtns(4).Enabled = False
				BodiceStyleBtns(5).Enabled = False
				BodiceStyleBtns(8).Enabled = False
				BodiceStyleBtns(9).Enabled = False
				BodiceStyleBtns(10).Enabled = False
				BodiceStyleBtns(11).Enabled = False
				LDartBtns(0).Enabled = True
				LDartBtns(1).Enabled = True
				LDartBtns(2).Enabled = True
				cmbRaiseWaist.Enabled = False
				cmbHipDepth.Enabled = True
				cmbLength.Enabled = True
				cmbCfExtension.Enabled = True
				cmbCbExtension.Enabled = True
				cmbPantyStretch.Enabled = True
				cmbCfDrop.Enabled = True
		End Select

		' Front and back neck depths are recalculated after all the enable changes above.
		Call ChangeFrontNeckDepth()
		Call ChangeBackNeckDepth()

	End Sub

	'This method is implemented after the SetBodiceLength method has been executed
	'Determine is the Leotard's Waistline has a "skirt"
	Friend Sub SetSwimwearBodiceLength()

		' With no waistline (ULength 0) the skirt is disabled and the skirt selection always
		' returns to "No Skirt". Tankini and Maillot also lose the leg darts, while a Bikini
		' regains them.
		Select Case udtStyle.ULength
			Case 0
				AllFormSettings.EnableLeotardSkirt(False)
				Select Case udtStyleText.UStyle
					Case "Tankini", "Maillot"
						'Disable the darts
						LDartBtns(0).Enabled = False
						LDartBtns(1).Enabled = False
						LDartBtns(2).Enabled = False
						udtStyle.LDarts = 0
						udtStyleText.LDarts = "None"
						LDartBtns(udtStyle.LDarts).Checked = True
					Case "Bikini"
						'Enable darts
						LDartBtns(0).Enabled = True
						LDartBtns(1).Enabled = True
						LDartBtns(2).Enabled = True
				End Select

				'Reset skirt option
				udtStyle.LStyle = 0
				udtStyleText.LStyle = "No Skirt"
				SkirtBtns(udtStyle.LStyle).Checked = True

			' With a waistline, a Tankini is forced to a "Classic" skirt with no "No Skirt"
			' choice, LWaist is set to 1 and the darts are cleared. A Maillot gets no skirt but
			' can have darts. A Bikini has no branch, so its controls stay as they are.
			Case 1, 2
				Select Case udtStyleText.UStyle
					Case "Tankini"
						AllFormSettings.EnableLeotardSkirt(True)
						udtStyle.LWaist = 1
						LDartBtns(0).Enabled = False
						LDartBtns(1).Enabled = False
						LDartBtns(2).Enabled = False
						udtStyle.LDarts = 0
						udtStyleText.LDarts = "None"
						LDartBtns(udtStyle.LDarts).Checked = True
						SkirtBtns(0).Enabled = False
						udtStyle.LStyle = 1
						udtStyleText.LStyle = "Classic"
						SkirtBtns(udtStyle.LStyle).Checked = True
					Case "Maillot"
						AllFormSettings.EnableLeotardSkirt(False)
						LDartBtns(0).Enabled = True
						LDartBtns(1).Enabled = True
						LDartBtns(2).Enabled = True
				End Select
		End Select

		' Raise-waist is offered only for ULength 2. For example, ULength 1 leaves cmbRaiseWaist
		' disabled.
		If udtStyle.ULength = 2 Then
			cmbRaiseWaist.Enabled = True
		Else
			cmbRaiseWaist.Enabled = False
		End If

	End Sub

	''' <summary>
	''' Maps FDarts 0 or 1 to the same count of front and back torso darts, then adjusts the leg
	''' cuts and back neck that depend on darts. Any other FDarts value changes nothing.
	''' </summary>
	Friend Sub SetSwimwearDarts()

		Select Case udtStyle.FDarts

			Case 0
				udtStyle.NumFTorsoDarts = 0
				udtStyle.NumBTorsoDarts = 0

				'The Jewel Back Neck option requires no darts
				BNeckBtns(7).Enabled = True

				'No darts allow leg cuts above the hips
				If udtStyleText.UStyle = "Maillot" Then
					' Only a Maillot gets leg cuts 3 and 5 back when darts are removed. The other
					' styles keep their current button states.
					LeotardLegCutBtns(3).Enabled = True
					LeotardLegCutBtns(5).Enabled = True
				End If

			Case 1
				udtStyle.NumFTorsoDarts = 1
				udtStyle.NumBTorsoDarts = 1
				'Darts do not allow leg cuts above the hips
				LeotardLegCutBtns(3).Enabled = False
				LeotardLegCutBtns(5).Enabled = False
				' A current leg cut of 3 or 5 falls back to 1 "Hip Cut", with its button checked.
				If udtStyle.LeotardLegStyle = 3 Or udtStyle.LeotardLegStyle = 5 Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End If

				'The Jewel Back Neck option requires no darts
				BNeckBtns(7).Enabled = False
				' If the jewel back neck (index 7) was selected, ResetBackNecklineOption replaces
				' it, since button 7 was just disabled.
				If udtStyle.BNeckline = 7 Then
					Call ResetBackNecklineOption()
				End If

		End Select

	End Sub


	''' <summary>
	''' Sets common neck and shoulder control defaults, then enables the waist-length and leg-cut
	''' buttons for the UStyle. Each BodiceStyle case then narrows the neckline, dart, skirt and
	''' shoulder options, and EnableNeckShape runs at the end.
	''' </summary>
	Friend Sub SetSwimwearBodiceStyles()

		Dim intCtr As Integer

		cmbFNeckDepth.Enabled = True
		cmbBNeckDepth.Enabled = True
		cmbStrapWidth.Enabled = False
		cmbCrotchWidth.Enabled = True

		cmbShoulderHeight.Enabled = False
		cmbShoulderLength.Enabled = False
		cmbShoulderPoint.Enabled = False

		Select Case udtStyleText.UStyle

			Case "Maillot"
				ULengthBtns(0).Enabled = True
				ULengthBtns(1).Enabled = True
				ULengthBtns(2).Enabled = True
				' Maillot enables leg cuts 1 through 6, including 5. Later bodice cases such as
				' Cut Out, One Shoulder and Ballerina disable 5 again.
				For intCtr = 1 To 6
					LeotardLegCutBtns(intCtr).Enabled = True
				Next

			Case "Tankini"
				' Tankini enables only waist length 2 here and leaves buttons 0 and 1 unchanged. A
				' Bikini changes no length buttons.
				ULengthBtns(2).Enabled = True

		End Select

		' Upper front darts start disabled. Only Tank, Bandeau, Halter and Spaghetti Strap turn
		' them back on.
		UFDartBtns(0).Enabled = False
		UFDartBtns(1).Enabled = False

		Select Case udtStyleText.BodiceStyle
			Case "Tank"
				EnableSwimwearFrontNecklines(True)
				EnableSwimwearBackNecklines(True)

				' Tank forces both neckline indices to 1 and then recalculates both depths from
				' them.
				udtStyle.FNeckline = 1
				udtStyle.BNeckline = 1
				Call ChangeFrontNeckDepth()
				Call ChangeBackNeckDepth()

				UFDartBtns(0).Enabled = True
				UFDartBtns(1).Enabled = True

				cmbShoulderHeight.Enabled = True
				cmbShoulderLength.Enabled = True
				cmbShoulderPoint.Enabled = True

			Case "Bandeau"
				EnableSwimwearFrontNecklines(False)
				EnableSwimwearBackNecklines(False)

				UFDartBtns(0).Enabled = True
				UFDartBtns(1).Enabled = True

				cmbFNeckDepth.Enabled = False
				cmbBNeckDepth.Enabled = False
				cmbNeckPoint.Enabled = False
				cmbNeckWidth.Enabled = False
				cmbStrapWidth.Enabled = True

			Case "Halter"
				EnableSwimwearFrontNecklines(True)
				EnableSwimwearBackNecklines(False)

				UFDartBtns(0).Enabled = True
				UFDartBtns(1).Enabled = True

				cmbStrapWidth.Enabled = False

			Case "Cut Out"
				EnableSwimwearFrontNecklines(True)
				EnableSwimwearBackNecklines(True)

				AllFormSettings.EnableLeotardSkirt(False)
				AllFormSettings.EnableWaistLengths(False)

				' Cut Out clears the front dart and both necklines through the reset helpers and
				' sets BDarts to 0. Skirt and waist lengths are disabled for this bodice.
				Call ResetFrontDartOption()
				Call ResetFrontNecklineOption()
				Call ResetBackNecklineOption()
				udtStyle.BDarts = 0


				UFDartBtns(0).Enabled = False
				UFDartBtns(1).Enabled = False

				cmbShoulderHeight.Enabled = True
				cmbShoulderLength.Enabled = True
				cmbShoulderPoint.Enabled = True

				LeotardLegCutBtns(5).Enabled = False
				If udtStyle.LeotardLegStyle = 5 Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End If

			Case "Plunge"
				EnableSwimwearFrontNecklines(False)
				EnableSwimwearBackNecklines(False)

				AllFormSettings.EnableLeotardSkirt(False)
				AllFormSettings.EnableWaistLengths(False)

				Call ResetFrontDartOption()

				cmbFNeckDepth.Enabled = False
				cmbBNeckDepth.Enabled = False

				udtStyle.BDarts = 0

				UFDartBtns(0).Enabled = False
				UFDartBtns(1).Enabled = False

				cmbShoulderHeight.Enabled = True
				cmbShoulderLength.Enabled = True
				cmbShoulderPoint.Enabled = True

			Case "Inset Bra Top"
				EnableSwimwearFrontNecklines(False)
				EnableSwimwearBackNecklines(False)

				AllFormSettings.EnableLeotardSkirt(False)
				AllFormSettings.EnableWaistLengths(False)

				Call ResetFrontDartOption()

				UFDartBtns(0).Enabled = False
				UFDartBtns(1).Enabled = False

				cmbFNeckDepth.Enabled = False
				cmbBNeckDepth.Enabled = False
				cmbNeckPoint.Enabled = False
				cmbNeckWidth.Enabled = False
				cmbStrapWidth.Enabled = True

			Case "One Shoulder"
				EnableSwimwearFrontNecklines(False)
				EnableSwimwearBackNecklines(False)

				cmbFNeckDepth.Enabled = False
				cmbBNeckDepth.Enabled = False
				udtStyle.BDarts = 0
				LeotardLegCutBtns(5).Enabled = False
				If udtStyle.LeotardLegStyle = 5 Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End If

				cmbShoulderHeight.Enabled = True
				cmbShoulderLength.Enabled = True
				cmbShoulderPoint.Enabled = True

			Case "Ballerina"
				EnableSwimwearFrontNecklines(False)
				EnableSwimwearBackNecklines(False)

				AllFormSettings.EnableWaistLengths(True)
				Call ResetFrontDartOption()

				' Ballerina does not allow waist length 2: a selection of 2 drops to 0 "No
				' Waistline". The skirt stays available only for ULength 1, so a start at 2 goes
				' to 0 and ends with "No Skirt".
				ULengthBtns(2).Enabled = False
				If udtStyle.ULength = 2 Then
					udtStyle.ULength = 0
					udtStyleText.ULength = "No Waistline"
					ULengthBtns(udtStyle.ULength).Checked = True
				End If

				If udtStyle.ULength <> 1 Then
					AllFormSettings.EnableLeotardSkirt(False)
					udtStyle.LStyle = 0
					udtStyleText.LStyle = "No Skirt"
					SkirtBtns(udtStyle.LStyle).Checked = True
				End If

				UFDartBtns(0).Enabled = False
				UFDartBtns(1).Enabled = False

				LeotardLegCutBtns(5).Enabled = False
				If udtStyle.LeotardLegStyle = 5 Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End If
				udtStyle.BDarts = 0
				cmbShoulderHeight.Enabled = True
				cmbShoulderLength.Enabled = True
				cmbShoulderPoint.Enabled = True

			Case "Spaghetti Strap"
				EnableSwimwearFrontNecklines(False)
				EnableSwimwearBackNecklines(False)

				' Both neckline enablers skip their own reset for Spaghetti Strap, so the
				' necklines are reset here. Only front necklines 3 and 4 are then re-enabled.
				Call ResetFrontNecklineOption()
				Call ResetBackNecklineOption()

				FNeckBtns(3).Enabled = True
				FNeckBtns(4).Enabled = True

				UFDartBtns(0).Enabled = True
				UFDartBtns(1).Enabled = True

				cmbStrapWidth.Enabled = True

			Case "String", "Gathered Band", "Horizontal Bra", "Seamless"

				EnableSwimwearFrontNecklines(False)
				EnableSwimwearBackNecklines(False)

				cmbStrapWidth.Enabled = True
				' String forces the leg style to 1 "Hip Cut" in both records. Unlike the other
				' fallbacks, its button is not checked here.
				If udtStyleText.BodiceStyle = "String" Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
				End If

		End Select

		' Runs after every bodice case, including bodice styles that match no case.
		Call AllFormSettings.EnableNeckShape()

	End Sub

	''' <summary>
	''' Leg cuts 5 and 6 remove the crotch width, the crotch panel and the leg darts, and reset the
	''' darts to "None". Other cuts restore the crotch controls. Darts are then enabled for Bikini
	''' and Tankini, and for Maillot only with waist length 1 or 2; a Maillot with ULength 0 keeps
	''' its current dart state.
	''' </summary>
	Friend Sub SetSwimwearLeotardLegStyleOptions()

		Select Case udtStyle.LeotardLegStyle
			Case 5, 6
				cmbCrotchWidth.Enabled = False
				chkCrotchPanel.Enabled = False
				LDartBtns(0).Enabled = False
				LDartBtns(1).Enabled = False
				LDartBtns(2).Enabled = False
				udtStyle.LDarts = 0
				udtStyleText.LDarts = "None"
				LDartBtns(udtStyle.LDarts).Checked = True
			Case Else
				cmbCrotchWidth.Enabled = True
				chkCrotchPanel.Enabled = True

				Select Case udtStyleText.UStyle
					Case "Maillot"
						Select Case udtStyle.ULength
							Case 1, 2
								LDartBtns(0).Enabled = True
								LDartBtns(1).Enabled = True
								LDartBtns(2).Enabled = True
						End Select
					Case "Bikini", "Tankini"
						LDartBtns(0).Enabled = True
						LDartBtns(1).Enabled = True
						LDartBtns(2).Enabled = True
				End Select
		End Select

	End Sub

	Friend Sub SetSwimwearPantyStyleOptions()

		' This first Select affects the skirt for Bikini only. The second Select applies panty
		' limits whatever the UStyle.
		Select Case udtStyleText.UStyle
			Case "Bikini"
				Select Case udtStyleText.PantyStyle
					Case "Briefs"
						AllFormSettings.EnableLeotardSkirt(True)
					Case Else
						AllFormSettings.EnableLeotardSkirt(False)
						udtStyle.LStyle = 0
						udtStyleText.LStyle = "No Skirt"
						SkirtBtns(udtStyle.LStyle).Checked = True
				End Select
		End Select

		Select Case udtStyleText.PantyStyle
			Case "Briefs", "Hip Huggers", "Bikinis"
				AllFormSettings.EnableLeotardLegStyle(True)
				LDartBtns(0).Enabled = True
				LDartBtns(1).Enabled = True
				LDartBtns(2).Enabled = True
				LeotardLegCutBtns(5).Enabled = False
				If udtStyle.LeotardLegStyle = 5 Then
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
				End If
				cmbCfDrop.Enabled = True
				chkCrotchPanel.Enabled = True
				cmbCrotchWidth.Enabled = True

			' Shorty and Thong have no leg style and no darts, and their crotch controls are
			' turned off. CfDrop is zeroed in both the combo text and udtSetting so the two agree.
			Case "Shorty", "Thong"
				AllFormSettings.EnableLeotardLegStyle(False)
				LDartBtns(0).Enabled = False
				LDartBtns(1).Enabled = False
				LDartBtns(2).Enabled = False
				udtStyle.LDarts = 0
				udtStyleText.LDarts = "None"
				LDartBtns(udtStyle.LDarts).Checked = True
				cmbCrotchWidth.Enabled = False
				chkCrotchPanel.Enabled = False
				cmbCfDrop.Enabled = False
				cmbCfDrop.Text = "0"
				udtSetting.CfDrop = 0

			' Same as Shorty and Thong except that crotch width stays enabled. A panty style that
			' matches no case changes nothing here.
			Case "String Bikini"
				AllFormSettings.EnableLeotardLegStyle(False)
				LDartBtns(0).Enabled = False
				LDartBtns(1).Enabled = False
				LDartBtns(2).Enabled = False
				udtStyle.LDarts = 0
				udtStyleText.LDarts = "None"
				LDartBtns(udtStyle.LDarts).Checked = True
				cmbCrotchWidth.Enabled = True
				chkCrotchPanel.Enabled = False
				cmbCfDrop.Enabled = False
				cmbCfDrop.Text = "0"
				udtSetting.CfDrop = 0
		End Select

	End Sub

	''' <summary>
	''' Toggles panty buttons 1 to 6 and leaves index 0 untouched. When disabling while no style is
	''' loading, the panty resets to 1 "Briefs".
	''' </summary>
	Friend Sub EnableSwimwearPantyStyles(ByVal bEnabled As Boolean)
		PantyBtns(1).Enabled = bEnabled
		PantyBtns(2).Enabled = bEnabled
		PantyBtns(3).Enabled = bEnabled
		PantyBtns(4).Enabled = bEnabled
		PantyBtns(5).Enabled = bEnabled
		PantyBtns(6).Enabled = bEnabled
		If gbLoadStyle = False And bEnabled = False Then
			udtStyle.PantyStyle = 1
			udtStyleText.PantyStyle = "Briefs"
			PantyBtns(udtStyle.PantyStyle).Checked = True
		End If
	End Sub

	''' <summary>
	''' Toggles front neckline buttons 1 to 9. When disabling while no style is loading, the front
	''' neckline is reset, except for Spaghetti Strap, which keeps its selection. Errors are
	''' reported to GeneralError with this method's name.
	''' </summary>
	Friend Sub EnableSwimwearFrontNecklines(ByVal bEnabled As Boolean)
		Try

			FNeckBtns(1).Enabled = bEnabled
			FNeckBtns(2).Enabled = bEnabled
			FNeckBtns(3).Enabled = bEnabled
			FNeckBtns(4).Enabled = bEnabled
			FNeckBtns(5).Enabled = bEnabled
			FNeckBtns(6).Enabled = bEnabled
			FNeckBtns(7).Enabled = bEnabled
			FNeckBtns(8).Enabled = bEnabled
			FNeckBtns(9).Enabled = bEnabled

			Select Case udtStyleText.BodiceStyle
				Case "Spaghetti Strap"
				Case Else
					If bEnabled = False And gbLoadStyle = False Then
						Call ResetFrontNecklineOption()
					End If
			End Select

			Call EnableNecklineCombos()

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(st, ex)
		End Try
	End Sub

	Friend Sub EnableSwimwearBackNecklines(ByVal bEnabled As Boolean)
		Try

			' Back neckline button 4 is never toggled here. Index 4 is the value
			' SetSwimwearFrontNeckStyles assigns when front necklines 6 or 7 are chosen.
			BNeckBtns(1).Enabled = bEnabled
			BNeckBtns(2).Enabled = bEnabled
			BNeckBtns(3).Enabled = bEnabled
			BNeckBtns(5).Enabled = bEnabled
			BNeckBtns(6).Enabled = bEnabled
			BNeckBtns(7).Enabled = bEnabled

			' Same reset rule as the front necklines: the reset happens only when disabling while
			' no style is loading, and Spaghetti Strap keeps its back neckline.
			If bEnabled = False And gbLoadStyle = False Then
				Select Case udtStyleText.BodiceStyle
					Case "Spaghetti Strap"
					Case Else
						If bEnabled = False And gbLoadStyle = False Then
							Call ResetBackNecklineOption()
						End If
				End Select
			End If

			Call EnableNecklineCombos()

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(st, ex)
		End Try
	End Sub

	Friend Sub SetSwimwearFrontNeckStyles()
		Try
			' gbSetFrontNeck is True while this method's calls run and is cleared once they
			' finish.
			gbSetFrontNeck = True

			cmbShoulderLength.Enabled = True

			Select Case udtStyle.FNeckline
				' These front necklines work with any back neckline except 4, which is replaced by
				' 1 "Jewel". Back necklines are re-enabled here only for Tank and Cut Out bodices.
				Case 1, 2, 3, 4, 5, 8, 9
					Select Case udtStyleText.BodiceStyle
						Case "Tank", "Cut Out"
							Call EnableBackNecklines(True)
						Case Else
					End Select
					Select Case udtStyle.BNeckline
						Case 4
							udtStyle.BNeckline = 1
							udtStyleText.BNeckline = "Jewel"
							BNeckBtns(udtStyle.BNeckline).Checked = True
						Case Else
					End Select
				' Front necklines 6 and 7 disable the back neckline buttons and force back index
				' 4, which is set in udtStyle only and not in udtStyleText.
				Case 7
					Call EnableBackNecklines(False)
					udtStyle.BNeckline = 4
				Case 6
					Call EnableBackNecklines(False)
					udtStyle.BNeckline = 4
			End Select
			' After the back neckline is settled, the neck shape, the front depth and the neckline
			' combos are refreshed in that order.
			Call AllFormSettings.EnableNeckShape()
			Call ChangeFrontNeckDepth()
			Call EnableNecklineCombos()
			gbSetFrontNeck = False
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(st, ex)
		End Try
	End Sub

	''' <summary>
	''' A back neck change only recalculates the back depth, the neckline combos and the neck shape,
	''' with gbSetBackNeck raised during those calls.
	''' </summary>
	Friend Sub SetSwimwearBackNeckStyles()
		Try
			gbSetBackNeck = True
			Call ChangeBackNeckDepth()
			Call EnableNecklineCombos()
			Call AllFormSettings.EnableNeckShape()
			gbSetBackNeck = False
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			Call GeneralError(st, ex)
		End Try
	End Sub
End Module
