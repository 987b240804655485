' Hides or disables DevExpress ribbon gallery options that do not fit the garment being designed,
' reading shared style state: garment type, udtStyle values and their udtStyleText descriptions,
' and the current navigation step. The main dispatcher branches on gsCurrentNav and either handles
' a step inline or hands it to a routine for that step. When a hidden item was the current choice,
' the stored value and its text are reset to a fallback, and the matching item is looked up and
' checked so the gallery selection matches the state. All routines share one module-level group
' reference, which each branch reassigns before touching items.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery

Module modVELROVEXSetStylesVisible
	''' <summary>
	''' Nothing in this module assigns it, so every call here that passes it to
	''' SetGalleryItemVisible hides the item rather than showing it.
	''' </summary>
	Private bVisible As Boolean = False
	''' <summary>
	''' Holds the index returned by GetGalleryItemIndex, which is reassigned just before each
	''' Items(iIndex) use, so no earlier value carries over.
	''' </summary>
	Private iIndex As Integer = 0
	''' <summary>
	''' Working group reference that every routine reassigns to a gallery's first group before
	''' calling any item method, so the empty group it starts with is never the one changed.
	''' </summary>
	Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

	''' <summary>
	''' Runs outside the Try: an exception in the garment-type check below reaches the caller, while
	''' one from any step goes to GeneralError.
	''' </summary>
	Friend Sub VELROVEXSetStylesVisible()
		' For garment types 2, 4 and 7 with FDarts 3, the hem-shape flag is cleared before any
		' step runs. The Front Darts branch clears it again after its own routine.
		Select Case giGarmentType
			Case 2, 4, 7
				If udtStyle.FDarts = 3 Then
					udtCount.HemShape = False
				End If
		End Select

		Try
			Call VELROVEXSetGarmentArmType() 'Set sleeve to top shape so not found by armhole when removing darts
			Select Case gsCurrentNav
				Case "Front Darts"
					VELROVEXSetFrontDartsVisible()
					If udtStyle.FDarts = 3 Then
						udtCount.HemShape = False
					End If
				Case "Back Darts"
					VELROVEXSetBackDartsVisible()
				Case "Number Front Torso Darts"

					' A belted front hides items 2 to 4 of the first options gallery. FDarts 10
					' hides the same items and disables the first two items of the second options
					' gallery.
					GalleryGrp = galleryOptions1.Gallery.Groups(0)
					If udtStyle.BeltedFront Then
						SetGalleryItemVisible(GalleryGrp, 2, bVisible)
						SetGalleryItemVisible(GalleryGrp, 3, bVisible)
						SetGalleryItemVisible(GalleryGrp, 4, bVisible)
					End If
					Select Case udtStyle.FDarts
						Case 10
							SetGalleryItemVisible(GalleryGrp, 2, bVisible)
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
							SetGalleryItemVisible(GalleryGrp, 4, bVisible)
							GalleryGrp = galleryOptions2.Gallery.Groups(0)
							SetGalleryItemEnabled(GalleryGrp, 0, False)
							SetGalleryItemEnabled(GalleryGrp, 1, False)
					End Select
					Select Case udtStyleText.UStyle
						Case "Strapless"
							SetGalleryItemVisible(GalleryGrp, 0, bVisible)
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
							SetGalleryItemVisible(GalleryGrp, 4, bVisible)
					End Select
				Case "Number Back Torso Darts"

					' Follows the front branch, but the belt check uses BeltedBack.
					GalleryGrp = galleryOptions1.Gallery.Groups(0)
					If udtStyle.BeltedBack Then
						SetGalleryItemVisible(GalleryGrp, 2, bVisible)
						SetGalleryItemVisible(GalleryGrp, 3, bVisible)
						SetGalleryItemVisible(GalleryGrp, 4, bVisible)
					End If
					Select Case udtStyle.FDarts
						Case 10
							SetGalleryItemVisible(GalleryGrp, 2, bVisible)
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
							SetGalleryItemVisible(GalleryGrp, 4, bVisible)
							GalleryGrp = galleryOptions2.Gallery.Groups(0)
							SetGalleryItemEnabled(GalleryGrp, 0, False)
							SetGalleryItemEnabled(GalleryGrp, 1, False)
					End Select
					Select Case udtStyleText.UStyle
						Case "Strapless"
							SetGalleryItemVisible(GalleryGrp, 0, bVisible)
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
							SetGalleryItemVisible(GalleryGrp, 4, bVisible)
					End Select
				Case "Front Neckline"
					Call VELROVEXSetFrontNecklinesVisible()
				Case "Back Neckline"
					Call VELROVEXSetBackNecklinesVisible()
				Case "Front Closure"
					Call VELROVEXSetFrontClosuresVisible()
				Case "Back Closure"
					Call VELROVEXSetBackClosuresVisible()
				Case "SleeveStyle"
					Call VELROVEXSetSleeveStylesVisible()
				Case "CollarStyle"
					Call VELROVEXSetCollarStylesVisible()
				Case "Pleats"
					' Garment types other than 3, 7, 2 and 4 get no pleat change at this step.
					Select Case giGarmentType
						Case 3 'Dress
							Call VELROVEXSetDressSkirtPleatOptionsVisible()
						Case 7 'Sheath
							Call VELROVEXSetSheathPleatOptionsVisible()
						Case 2, 4 ' Blouse, Sweater
							Call VELROVEXSetUpperPleatOptionsVisible()
					End Select
				Case "Hemline Sweep"
					' Example: a blouse (type 2) with HemlineSweep 3 hides item 3. It then stores
					' 1 and "Straight" and checks the item found for 1, so the selection never
					' rests on a hidden item. A Wrap Dress applies the same rule.
					GalleryGrp = galleryStyle.Gallery.Groups(0)
					Select Case giGarmentType
						Case 2, 4 '   Blouse and Sweater
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
							If udtStyle.HemlineSweep = 3 Then
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
								GalleryGrp.Items(iIndex).Checked = True
							End If
					End Select
					Select Case udtStyleText.UStyle
						Case "Wrap Dress"
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
							If udtStyle.HemlineSweep = 3 Then
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
								GalleryGrp.Items(iIndex).Checked = True
							End If
					End Select
				Case "Hemline Treatment"
					' Any of the three gathered conditions calls the same routine. A style that
					' meets more than one of them calls it once for each match.
					If udtStyleText.UStyle = "Peplum" And udtStyleText.PeplumStyle = "Gathered" Then
						VELROVEXSetGatheredSkirtHemTreatmentsVisible()
					End If
					If udtStyleText.LStyle = "Gathered" Then
						VELROVEXSetGatheredSkirtHemTreatmentsVisible()
					End If
					If udtStyleText.LStyle = "Yoked" And udtStyleText.LYoke = "Gathered" Then
						VELROVEXSetGatheredSkirtHemTreatmentsVisible()
					End If
				Case "Hem Shape"
					' Only type 3 uses the skirt hem shapes. Every other type, including pants,
					' goes to the upper-garment routine.
					Select Case giGarmentType
						Case 3 ' Dress
							VELROVEXSetDressSkirtHemShapeVisible()
						Case Else
							VELROVEXSetUpperHemShapeVisible()
					End Select
				Case "Front Waist Style"
					Select Case udtStyleText.UStyle
						Case "Strapless"
							GalleryGrp = galleryOptions1.Gallery.Groups(0)
							SetGalleryItemVisible(GalleryGrp, 2, bVisible)

							GalleryGrp = galleryOptions2.Gallery.Groups(0)
							SetGalleryItemVisible(GalleryGrp, 2, bVisible)

					End Select
				Case "Pant Style"
					' ULength 1 or 2 hides item 3 and ULength 3 hides item 2. Any other length
					' leaves every pant style in place.
					Select Case udtStyle.ULength

						Case 1, 2
							GalleryGrp = galleryStyle.Gallery.Groups(0)
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
						Case 3
							GalleryGrp = galleryStyle.Gallery.Groups(0)
							SetGalleryItemVisible(GalleryGrp, 2, bVisible)

					End Select

				Case "Train Style"
					' Three rules can hide item 1. Each one resets TrainStyle 1 to 0 "No Train".
					' Example: HemShape 2 with TrainStyle 1 hides item 1, stores 0, and then
					' checks the item found for 0.
					GalleryGrp = galleryStyle.Gallery.Groups(0)
					' For dresses, VELROVEXSetTrainsCutOn decides the train items. The HemShape and
					' HemlineSweep rules below still apply to every garment type.
					Select Case giGarmentType
						Case 3 '   Dress
							VELROVEXSetTrainsCutOn()
						Case Else
							Select Case udtStyleText.UStyle
								Case "Oversized", "Belted", "Caftan", "Slant Seam", "Peasant", "One Shoulder", "Criss Cross", "Inset Yoke", "Pleated", "Bias Cut Slip", "Chemise", "Side Placket", "Kimono Robe"
									SetGalleryItemVisible(GalleryGrp, 1, bVisible)
									If udtStyle.TrainStyle = 1 Then
										udtStyle.TrainStyle = 0
										udtStyleText.TrainStyle = "No Train"
									End If
							End Select
					End Select

					If Not udtStyle.HemShape = 1 Then
						SetGalleryItemVisible(GalleryGrp, 1, False)

						If udtStyle.TrainStyle = 1 Then
							udtStyle.TrainStyle = 0
							udtStyleText.TrainStyle = "No Train"
						End If

					End If

					If udtStyle.HemlineSweep = 2 Then 'Sheath
						SetGalleryItemVisible(GalleryGrp, 1, False)

						If udtStyle.TrainStyle = 1 Then
							udtStyle.TrainStyle = 0
							udtStyleText.TrainStyle = "No Train"
						End If
					End If

					' Runs for every garment type. For a dress, the checked item reflects any
					' reset made by the HemShape and HemlineSweep rules.
					iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainStyle)
					GalleryGrp.Items(iIndex).Checked = True

				Case "IntegratedPocket"
					'Go to the gallery item entry for each pocket style description
					GalleryGrp = galleryStyle.Gallery.Groups(0)
					' Only selects the stored pocket style and hides nothing.
					iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
					GalleryGrp.Items(iIndex).Checked = True
			End Select

		Catch ex As Exception
			' The error report takes this routine's own name by reflection rather than a
			' hard-coded string.
			Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		End Try
	End Sub

	''' <summary>
	''' Has no error handler, so exceptions go to the caller. Type 5 hides item 4 and type 3 hides
	''' item 0 before the style checks run.
	''' </summary>
	Friend Sub VELROVEXSetBodiceLengthOptionsVisible()
		GalleryGrp = galleryStyle.Gallery.Groups(0)
		If giGarmentType = 5 Then
			SetGalleryItemVisible(GalleryGrp, 4, bVisible)
		End If
		If giGarmentType = 3 Then
			SetGalleryItemVisible(GalleryGrp, 0, bVisible)
		End If
		Select Case udtStyleText.UStyle

			' Example: a Raglan bodice with ULength 2 hides items 2 and 3, then stores 1 "Waist
			' Length", so the stored length is one that is still shown.
			Case "Yoked", "Raglan", "Criss Cross", "Off Shoulder"
				SetGalleryItemVisible(GalleryGrp, 3, bVisible)
				SetGalleryItemVisible(GalleryGrp, 2, bVisible)
				Select Case udtStyle.ULength
					Case 2, 3
						udtStyle.ULength = 1
						udtStyleText.ULength = "Waist Length"
				End Select 'UStyle.ULength
			Case "Strapless"
				Select Case giGarmentType
					Case 5
						SetGalleryItemVisible(GalleryGrp, 0, bVisible)
						' Only an unset length of 0 is moved to 1. Other lengths remain as they
						' are.
						If udtStyle.ULength = 0 Then
							udtStyle.ULength = 1
							udtStyleText.ULength = "Waist Length"
						End If
				End Select

		End Select 'UStyleText.UStyle

	End Sub

	''' <summary>
	''' Hides skirt styles by bodice length (ULength), then by waist fit, closure and waist styles.
	''' The steps build on one another, so an item hidden by any step stays hidden. Last, it checks
	''' the stored LStyle item.
	''' </summary>
	Friend Sub VELROVEXSetDressSkirtStylesVisible()
		Try
			GalleryGrp = galleryStyle.Gallery.Groups(0)
			Select Case udtStyle.ULength


				Case 1, 2

					Select Case udtStyle.WaistFit

						Case 2 '           Fitting
							' For a fitting waist, item 2 stays offered only when there are front
							' torso darts.
							If udtStyle.NumFTorsoDarts = 0 Then
								SetGalleryItemVisible(GalleryGrp, 2, bVisible)
							End If
							SetGalleryItemVisible(GalleryGrp, 19, bVisible)
							SetGalleryItemVisible(GalleryGrp, 6, bVisible)
							SetGalleryItemVisible(GalleryGrp, 8, bVisible)
							SetGalleryItemVisible(GalleryGrp, 9, bVisible)
							SetGalleryItemVisible(GalleryGrp, 10, bVisible)
							SetGalleryItemVisible(GalleryGrp, 12, bVisible)
							SetGalleryItemVisible(GalleryGrp, 13, bVisible)
							SetGalleryItemVisible(GalleryGrp, 16, bVisible)
							SetGalleryItemVisible(GalleryGrp, 14, bVisible)
							SetGalleryItemVisible(GalleryGrp, 20, bVisible)
						Case Else
							Select Case udtStyle.UClosure
								Case 0, 5 'do nothing; global set everything visible
								Case 3
									SetGalleryItemVisible(GalleryGrp, 16, bVisible)
									SetGalleryItemVisible(GalleryGrp, 14, bVisible)
									SetGalleryItemVisible(GalleryGrp, 17, bVisible)
									SetGalleryItemVisible(GalleryGrp, 18, bVisible)
								Case Else
									SetGalleryItemVisible(GalleryGrp, 7, bVisible)
									SetGalleryItemVisible(GalleryGrp, 8, bVisible)
									SetGalleryItemVisible(GalleryGrp, 12, bVisible)
									SetGalleryItemVisible(GalleryGrp, 13, bVisible)
									SetGalleryItemVisible(GalleryGrp, 16, bVisible)
									SetGalleryItemVisible(GalleryGrp, 14, bVisible)
									SetGalleryItemVisible(GalleryGrp, 15, bVisible)
									SetGalleryItemVisible(GalleryGrp, 17, bVisible)
									SetGalleryItemVisible(GalleryGrp, 18, bVisible)
							End Select
					End Select

					Select Case udtStyleText.UStyle
						Case "Wrap Dress"
							SetGalleryItemVisible(GalleryGrp, 2, bVisible)
							SetGalleryItemVisible(GalleryGrp, 4, bVisible)
							SetGalleryItemVisible(GalleryGrp, 19, bVisible)
							SetGalleryItemVisible(GalleryGrp, 3, bVisible)
							SetGalleryItemVisible(GalleryGrp, 11, bVisible)
							SetGalleryItemVisible(GalleryGrp, 6, bVisible)
							SetGalleryItemVisible(GalleryGrp, 9, bVisible)
							SetGalleryItemVisible(GalleryGrp, 10, bVisible)
							SetGalleryItemVisible(GalleryGrp, 20, bVisible)
					End Select
				Case 3
					SetGalleryItemVisible(GalleryGrp, 19, bVisible)
					SetGalleryItemVisible(GalleryGrp, 8, bVisible)
					SetGalleryItemVisible(GalleryGrp, 9, bVisible)
					SetGalleryItemVisible(GalleryGrp, 10, bVisible)
					SetGalleryItemVisible(GalleryGrp, 12, bVisible)
					SetGalleryItemVisible(GalleryGrp, 13, bVisible)
					SetGalleryItemVisible(GalleryGrp, 14, bVisible)
					' For ULength 3, a front or back waist style above 1 hides six more items.
					If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
						SetGalleryItemVisible(GalleryGrp, 17, bVisible)
						SetGalleryItemVisible(GalleryGrp, 3, bVisible)
						SetGalleryItemVisible(GalleryGrp, 7, bVisible)
						SetGalleryItemVisible(GalleryGrp, 11, bVisible)
						SetGalleryItemVisible(GalleryGrp, 15, bVisible)
						SetGalleryItemVisible(GalleryGrp, 16, bVisible)
					End If
				Case 4
					SetGalleryItemVisible(GalleryGrp, 17, bVisible)
					SetGalleryItemVisible(GalleryGrp, 2, bVisible)
					SetGalleryItemVisible(GalleryGrp, 19, bVisible)
					SetGalleryItemVisible(GalleryGrp, 6, bVisible)
					SetGalleryItemVisible(GalleryGrp, 8, bVisible)
					SetGalleryItemVisible(GalleryGrp, 9, bVisible)
					SetGalleryItemVisible(GalleryGrp, 10, bVisible)
					SetGalleryItemVisible(GalleryGrp, 20, bVisible)
					SetGalleryItemVisible(GalleryGrp, 12, bVisible)
					SetGalleryItemVisible(GalleryGrp, 16, bVisible)
					SetGalleryItemVisible(GalleryGrp, 13, bVisible)
					SetGalleryItemVisible(GalleryGrp, 14, bVisible)
					SetGalleryItemVisible(GalleryGrp, 15, bVisible)
			End Select
			' Because of Or, the rule applies when either waist style differs from 1. Example:
			' front 1 and back 2 still hides items 3, 7, 11, 17 and 18.
			If Not udtStyle.FWaistStyle = 1 Or Not udtStyle.BWaistStyle = 1 Then
				SetGalleryItemVisible(GalleryGrp, 3, bVisible)
				SetGalleryItemVisible(GalleryGrp, 7, bVisible)
				SetGalleryItemVisible(GalleryGrp, 11, bVisible)
				SetGalleryItemVisible(GalleryGrp, 17, bVisible)
				SetGalleryItemVisible(GalleryGrp, 18, bVisible)
			End If
			' Checks the item for the stored LStyle after all hiding is done. This routine does
			' not reset LStyle if that item was hidden.
			iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LStyle)
			GalleryGrp.Items(iIndex).Checked = True
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		End Try
	End Sub

	''' <summary>
	''' On both the front and back dart-count steps, fitting dresses and strapless fitting dresses
	''' lose item 3. Other steps and styles leave the gallery unchanged.
	''' </summary>
	Friend Sub VELROVEXSetFitGarmentsVisible()
		GalleryGrp = galleryStyle.Gallery.Groups(0)
		Select Case gsCurrentNav
			Case "Number Front Waist Darts", "Number Front Torso Darts"

				Select Case udtStyleText.UStyle
					Case "Fitting Dress", "Strapless Fitting Dress"
						SetGalleryItemVisible(GalleryGrp, 3, bVisible)
				End Select ' UStyleText.UStyle
			Case "Number Back Waist Darts", "Number Back Torso Darts"
				Select Case udtStyleText.UStyle
					Case "Fitting Dress", "Strapless Fitting Dress"
						SetGalleryItemVisible(GalleryGrp, 3, bVisible)
				End Select ' UStyleText.UStyle
		End Select
	End Sub


	''' <summary>
	''' Princess front darts always disable waist pleats. Pseudo princess darts need more than one
	''' front torso dart, and any other dart type needs at least one.
	''' </summary>
	Friend Sub VELROVEXSetFrontWaistPleatsEnabled()
		Select Case udtStyle.FDarts

			Case 3, 10, 11, 13, 16 ' Princess Style
				Call VELROVEXSetWaistPleatsEnabled(False)

			Case 8, 9, 12 ' Pseudo Princess Style
				' Example: NumFTorsoDarts 1 disables pleats here, but the Case Else branch would
				' enable them for the same count.
				If udtStyle.NumFTorsoDarts > 1 Then
					Call VELROVEXSetWaistPleatsEnabled(True)
				Else
					Call VELROVEXSetWaistPleatsEnabled(False)
				End If
			Case Else

				If udtStyle.NumFTorsoDarts = 0 Then
					Call VELROVEXSetWaistPleatsEnabled(False)
				Else
					Call VELROVEXSetWaistPleatsEnabled(True)
				End If
		End Select 'UStyle.FDarts
	End Sub
	''' <summary>
	''' Back dart types 5 to 7 need more than one back torso dart. Type 8 always disables pleats.
	''' </summary>
	Friend Sub VELROVEXSetBackWaistPleatsEnabled()
		Select Case udtStyle.BDarts
			Case 5, 6, 7
				If udtStyle.NumBTorsoDarts > 1 Then
					Call VELROVEXSetWaistPleatsEnabled(True)
				Else
					Call VELROVEXSetWaistPleatsEnabled(False)
				End If
			Case 8 ' Single Princess Back
				Call VELROVEXSetWaistPleatsEnabled(False)
			Case Else

				' Any back dart type outside 5 to 8 also disables pleats when the front uses
				' FDarts 10 or 11, even if back torso darts exist.
				If udtStyle.NumBTorsoDarts = 0 Or udtStyle.FDarts = 10 Or udtStyle.FDarts = 11 Then
					Call VELROVEXSetWaistPleatsEnabled(False)
				Else
					Call VELROVEXSetWaistPleatsEnabled(True)
				End If
		End Select 'UStyle.BDarts

	End Sub

End Module
