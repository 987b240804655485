' Routes a selected navigation item to the style-option galleries for one garment family: tops,
' jumpsuits, pants or fit garments. Each routine matches the item's text to a Case, fills one or
' more galleries through CYVERALoadStyleOptions using the routine's own table name and a per-item
' option key, then often runs a helper that adjusts which choices show. Cases that load two or
' three option sets together move the frame to navPage2. All four routines read and write the
' shared gsCurrentNav and gsPreviousNav values. Any exception inside the Try goes to GeneralError
' and is not rethrown.
Imports DevExpress.XtraBars

Module modCYVERADesignerNavigation
	''' <summary>
	''' Serves both shirts and jackets, and the Style case picks between them by giGarmentType. An
	''' item that matches no Case still resets the frame to the first page and hides, then reshows,
	''' the galleries, but loads nothing new.
	''' </summary>
	Friend Sub CYVERATopsNavigation(ByVal sNavItem As String)
		' Both upper-body routines read the same UpperStyleOptions table, while the pants and fit
		' routines each use their own.
		Dim sTable As String = "UpperStyleOptions"
		Try
			' Returning to the first page and hiding every gallery comes before any load, so the
			' user does not see galleries being refilled. Cases that fill several galleries move
			' to navPage2 themselves afterward.
			navFrame.SelectedPage = navPage1
			galleryStyle.Visible = False
			galleryOptions1.Visible = False
			galleryOptions2.Visible = False
			galleryOptions3.Visible = False

			Select Case sNavItem
				Case "Yokes"
					' The key passed on to CYVERALoadStyleOptions is gsPreviousNav, not sNavItem, so
					' the caller must set gsPreviousNav before calling. The same holds for every
					' case below that copies it.
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Yokes")

				' Two related option sets appear side by side, so this case fills galleryOptions1
				' and galleryOptions2 instead of galleryStyle and ends on navPage2. The second
				' load passes a fixed label rather than gsCurrentNav.
				Case "Yoke Seam"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryOptions1, sTable, gsCurrentNav, "YokeSeam")
                    CYVERALoadStyleOptions(galleryOptions2, sTable, "Yoke Style", "YokeStyle")
                    CYVERASetYokeStylesEnabled()
                    navFrame.SelectedPage = navPage2

				' Peplum style is paired with belts in the second gallery, and only this routine
				' offers the item.
				Case "Peplum Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryOptions1, sTable, gsCurrentNav, "PeplumStyle")
                    CYVERALoadStyleOptions(galleryOptions2, sTable, "Belts", "Belts")
                    CYVERASetPeplumStylesEnabled()
                    navFrame.SelectedPage = navPage2

				Case "Kimono/Dolman Underarm Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "KimonoSeam")

				' This case and the ones through Number Back Torso Darts follow one pattern: a
				' single galleryStyle load, then CYVERASetStylesVisible. The jumpsuit routine
				' handles the same items with CYVERASetJumpsuitStylesVisible instead.
				Case "Front Neckline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "FNeck")
                    CYVERASetStylesVisible()

				Case "Back Neckline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BNeck")
                    CYVERASetStylesVisible()

				Case "Front Closure"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "UClosure")
                    CYVERASetStylesVisible()

				Case "Back Closure"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BClosure")
                    CYVERASetStylesVisible()

				Case "Front Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "FDarts")
                    CYVERASetStylesVisible()


				Case "Back Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BDarts")
                    CYVERASetStylesVisible()


				Case "Number Front Torso Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumFTorsoDarts")
                    CYVERASetStylesVisible()


				Case "Number Back Torso Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumBTorsoDarts")
                    CYVERASetStylesVisible()


				' Waist Fit, Center Back Style and several collar items run no visibility helper
				' after their load.
				Case "Waist Fit"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "WaistFit")

				Case "Center Back Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CbStyle")


				Case "Sleeve Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveStyle")
                    ' Sleeve Style and Sleeve Length call CYVERASetSleeveComponentCounts after the
                    ' load and before their visibility helper. Sleeve Hemline Shape and Sleeve
                    ' Cuff skip that call.
                    CYVERASetSleeveComponentCounts()
                    CYVERASetSleeveStylesVisible()


				Case "Sleeve Length"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveLenOption")
                    CYVERASetSleeveComponentCounts()
                    ' This sleeve helper, and the hem-shape and cuff helpers below, receive the
                    ' value just copied into gsCurrentNav.
                    CYVERASetSleeveLengthVisible(gsCurrentNav)

				Case "Sleeve Hemline Shape"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveHemShape")
                    CYVERASetSleeveHemShapeVisible(gsCurrentNav)

				Case "Sleeve Cuff"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveCuff")
                    CYVERASetSleeveCuffsVisible(gsCurrentNav)

				Case "Sleeve Placket"
					gsCurrentNav = gsPreviousNav
                    ' Unlike its neighbours, this load passes the literal label instead of
                    ' gsCurrentNav, so the label is the same whatever gsPreviousNav held.
                    ' gsCurrentNav is still overwritten above.
                    CYVERALoadStyleOptions(galleryStyle, sTable, "Sleeve Placket", "SleevePlacket")


				Case "Collar Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarStyle")
                    CYVERASetCollarStylesVisible()

				Case "Collar Styleline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarStyleline")

				Case "Collar Band"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarBand")

				Case "Collar Roll Type"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarRollType")

				' Shawl type and shawl notch shape load together on navPage2, and
				' CYVERASetShawlCollarNotchesEnabled runs only after both galleries are filled.
				Case "Shawl Collar Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryOptions1, sTable, gsCurrentNav, "CollarShawlType")
                    CYVERALoadStyleOptions(galleryOptions2, sTable, "Shawl Notch Shape", "CollarShawlNotch")
                    CYVERASetShawlCollarNotchesEnabled()
                    navFrame.SelectedPage = navPage2


				' This is the only item that fills three galleries at once: lapel style, lapel
				' shape and collar notch shape. No visibility or enable helper runs after it.
				Case "Lapel Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryOptions1, sTable, gsCurrentNav, "CollarLapelStyle")
                    CYVERALoadStyleOptions(galleryOptions2, sTable, "Lapel Shape", "CollarLapelShape")
                    CYVERALoadStyleOptions(galleryOptions3, sTable, "Collar Notch Shape", "CollarNotchShape")
                    navFrame.SelectedPage = navPage2


				Case "Facings and Lining"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Linings")

				Case "Hemline Sweep"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "HemlineSweep")


				Case "Hemline Treatment"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "HemlineTreatment")
                    CYVERASetStylesVisible()


				Case "Hem Shape"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "FHemShape")
                    CYVERASetStylesVisible()


				Case "Pleats"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Pleats")
                    CYVERASetUpperPleatOptionsVisible()

				Case "Jacket Length"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Length")

				Case "Integrated Pocket"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "IntegratedPocket")
                    ' The shirt pocket helper runs here whatever giGarmentType holds, so jackets
                    ' get it too.
                    CYVERASetIntegratedShirtPocketsVisible()

				Case "Style"
					gsCurrentNav = gsPreviousNav
					' A giGarmentType of 2 loads the shirt styles and 4 loads the jacket styles.
					' Any other value matches neither Case, so no styles load, though the
					' galleries are still reshown below.
					Select Case giGarmentType
						Case 2
                            LoadMainStyles(gsMDesignerData, "Shirt")
						Case 4
                            LoadMainStyles(gsMDesignerData, "Jacket")
					End Select

			End Select
			' These lines run only if nothing above threw. After an exception they are skipped and
			' the Catch does not restore visibility, so all four galleries stay hidden.
			galleryStyle.Visible = True
			galleryOptions1.Visible = True
			galleryOptions2.Visible = True
			galleryOptions3.Visible = True
		Catch ex As Exception
			' GetCurrentMethod().Name gives this routine's own name, so the error report
			' identifies which navigation routine failed.
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub

	''' <summary>
	''' Mirrors the tops routine over the same UpperStyleOptions table. It drops Peplum Style,
	''' Facings and Lining, Hemline Sweep, Hem Shape, Pleats and Jacket Length, and adds waist-dart,
	''' pant-leg, pant-length and leotard items. It has no garment-type branch.
	''' </summary>
	Friend Sub CYVERAJumpsuitNavigation(ByVal sNavItem As String)
		Dim sTable As String = "UpperStyleOptions"
		Try
			navFrame.SelectedPage = navPage1
			galleryStyle.Visible = False
			galleryOptions1.Visible = False
			galleryOptions2.Visible = False
			galleryOptions3.Visible = False

			Select Case sNavItem
				Case "Yokes"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Yokes")
				Case "Yoke Seam"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryOptions1, sTable, gsCurrentNav, "YokeSeam")
                    CYVERALoadStyleOptions(galleryOptions2, sTable, "Yoke Style", "YokeStyle")
                    CYVERASetYokeStylesEnabled()
                    navFrame.SelectedPage = navPage2

				Case "Kimono/Dolman Underarm Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "KimonoSeam")

				Case "Front Neckline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "FNeck")
                    CYVERASetJumpsuitStylesVisible()

				Case "Back Neckline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BNeck")
                    CYVERASetJumpsuitStylesVisible()

				Case "Front Closure"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "UClosure")
                    CYVERASetJumpsuitStylesVisible()

				Case "Back Closure"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BClosure")
                    CYVERASetJumpsuitStylesVisible()

				Case "Front Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "FDarts")
                    CYVERASetJumpsuitStylesVisible()

				Case "Back Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BDarts")
                    CYVERASetJumpsuitStylesVisible()

				Case "Number Front Torso Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumFTorsoDarts")
                    CYVERASetJumpsuitStylesVisible()

				Case "Number Back Torso Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumBTorsoDarts")
                    CYVERASetJumpsuitStylesVisible()

				Case "Number Front Waist Darts"
					' Here, and for the back waist darts below, gsCurrentNav is set to the item's
					' own text instead of copying gsPreviousNav, so these two loads do not depend
					' on what the caller stored beforehand.
					gsCurrentNav = "Number Front Waist Darts"
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumFWaistDarts")

				Case "Number Back Waist Darts"
					gsCurrentNav = "Number Back Waist Darts"
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumBWaistDarts")

				Case "Waist Fit"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "WaistFit")

				Case "Center Back Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CbStyle")

				Case "Sleeve Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveStyle")
                    CYVERASetSleeveComponentCounts()
                    CYVERASetSleeveStylesVisible()

				Case "Sleeve Length"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveLenOption")
                    CYVERASetSleeveComponentCounts()
                    CYVERASetSleeveLengthVisible(gsCurrentNav)

				Case "Sleeve Hemline Shape"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveHemShape")
                    CYVERASetSleeveHemShapeVisible(gsCurrentNav)

				Case "Sleeve Cuff"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "SleeveCuff")
                    CYVERASetSleeveCuffsVisible(gsCurrentNav)

				Case "Sleeve Placket"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, "Sleeve Placket", "SleevePlacket")

				Case "Collar Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarStyle")
                    CYVERASetCollarStylesVisible()

				Case "Collar Styleline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarStyleline")

				Case "Collar Band"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarBand")

				Case "Collar Roll Type"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "CollarRollType")

				Case "Shawl Collar Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryOptions1, sTable, gsCurrentNav, "CollarShawlType")
                    CYVERALoadStyleOptions(galleryOptions2, sTable, "Shawl Notch Shape", "CollarShawlNotch")
                    CYVERASetShawlCollarNotchesEnabled()
                    navFrame.SelectedPage = navPage2

				Case "Lapel Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryOptions1, sTable, gsCurrentNav, "CollarLapelStyle")
                    CYVERALoadStyleOptions(galleryOptions2, sTable, "Lapel Shape", "CollarLapelShape")
                    CYVERALoadStyleOptions(galleryOptions3, sTable, "Collar Notch Shape", "CollarNotchShape")
                    navFrame.SelectedPage = navPage2

				Case "Hemline Treatment"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "HemlineTreatment")
                    CYVERASetJumpsuitStylesVisible()

				' Pant items reuse the UpperStyleOptions table here, while the pants routine reads
				' the same keys from PantsOptions.
				Case "Pant Leg Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "PantLegStyle")
                    CYVERASetJumpsuitStylesVisible()

				Case "Pant Length"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "PantLength")

				Case "Leotard Leg Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "LeotardLegStyle")
                    CYVERASetJumpsuitStylesVisible()

				Case "Integrated Pocket"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "IntegratedPocket")
                    CYVERASetIntegratedJumpsuitPocketsVisible()
                    ' Turning Next off and Draft on makes this item the point where drafting
                    ' becomes available in the jumpsuit flow. The tops routine's Integrated Pocket
                    ' case leaves both buttons alone.
                    navNext.Enabled = False
                    navDraft.Enabled = True

				Case "Style"
					gsCurrentNav = gsPreviousNav
                    ' Style always loads the jumpsuit set, with no check of giGarmentType.
                    LoadMainStyles(gsMDesignerData, "Jumpsuit")

			End Select
			galleryStyle.Visible = True
			galleryOptions1.Visible = True
			galleryOptions2.Visible = True
			galleryOptions3.Visible = True
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub

	''' <summary>
	''' Reads the PantsOptions table and, unlike the upper-body routines, never hides or reshows the
	''' galleries. The first-page selection sits outside the Try, so a failure there reaches the
	''' caller instead of GeneralError.
	''' </summary>
	Friend Sub CYVERAPantsNavigation(ByVal sNavItem As String)
		Dim sTable As String = "PantsOptions"
		navFrame.SelectedPage = navPage1
		Try
			Select Case sNavItem
				Case "Waistline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Waistline")
                    ' The pants visibility helper receives the same key as the load, for example
                    ' Waistline. One helper therefore serves every pants item and is told which
                    ' one is active.
                    CYVERASetPantStylesVisible("Waistline")

				Case "Dart Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "DartStyle")
                    CYVERASetPantStylesVisible("DartStyle")

				Case "Pant Leg Style"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "PantLegStyle")
                    CYVERASetPantStylesVisible("PantLegStyle")

				Case "Pant Length"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "PantLength")
                    CYVERASetPantStylesVisible("PantLength")

				' The option key here is NumFWaistDarts, while the fit-garment routine loads the
				' same menu text under FWaistDarts from its own table.
				Case "Number Front Waist Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumFWaistDarts")
                    CYVERASetPantStylesVisible("NumFWaistDarts")

				Case "Number Back Waist Darts"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "NumBWaistDarts")
                    CYVERASetPantStylesVisible("NumBWaistDarts")

				Case "Closure"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Closure")
                    CYVERASetPantStylesVisible("Closure")

				Case "Hemline"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "Hemline")
                    CYVERASetPantStylesVisible("Hemline")

				Case "Integrated Pocket"
					gsCurrentNav = gsPreviousNav
                    CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "IntegratedPocket")
                    CYVERASetPantStylesVisible("IntegratedPocket")

				Case "Style"
					' Style is the only pants case that sets gsCurrentNav to a literal instead of
					' copying gsPreviousNav.
					gsCurrentNav = "Style"
                    LoadMainStyles(gsMDesignerData, "Pants")

			End Select
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub

	''' <summary>
	''' Offers three option items plus Style, from the FitGarmentOptions table. Each option item is
	''' gated by a udtCount flag and sets gsCurrentNav to its own text. When the flag is False,
	''' nothing loads, gsCurrentNav keeps its old value, and the galleries keep whatever they last
	''' showed.
	''' </summary>
	Friend Sub CYVERAFitGarmentNavigation(ByVal sNavItem As String)
		Dim sTable As String = "FitGarmentOptions"
		navFrame.SelectedPage = navPage1

		Try
			Select Case sNavItem
				Case "Number Front Waist Darts"
					' For example, with udtCount.NumFWaistDarts False the If is skipped, so
					' galleryStyle keeps its previous contents and no navigation button changes.
					If udtCount.NumFWaistDarts = True Then
						gsCurrentNav = "Number Front Waist Darts"
                        CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "FWaistDarts")
					End If

				Case "Number Back Waist Darts"
					If udtCount.NumBWaistDarts = True Then
						gsCurrentNav = "Number Back Waist Darts"
                        CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BWaistDarts")
                        ' Both back-dart items leave Back and Draft usable and Next disabled. The
                        ' front waist darts item does not touch the buttons.
                        navBack.Enabled = True
                        navNext.Enabled = False
                        navDraft.Enabled = True
					End If

				Case "Back Darts"
					If udtCount.BDarts = True Then
						gsCurrentNav = "Back Darts"
                        CYVERALoadStyleOptions(galleryStyle, sTable, gsCurrentNav, "BDarts")
                        navBack.Enabled = True
                        navNext.Enabled = False
                        navDraft.Enabled = True
					End If

				Case "Style"
					gsCurrentNav = "Style"
                    ' The udtCount flags do not gate Style: it always loads the fit-garment main
                    ' styles and sets gsCurrentNav to Style.
                    LoadMainStyles(gsMDesignerData, "FitGarment")

			End Select
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub

End Module
