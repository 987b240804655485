Imports DevExpress.XtraBars

Imports CalvaNia.modControlArrays
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modCollectionsControlArrays

Module modCollectionsEnableControls
	''' <summary>
	''' This procedure enables/disabled various CollectionsTech form controls depending on the current style selected on the Choose Style form when also used for Style Maintenance.
	''' </summary>
	''' <remarks></remarks>
	Friend Sub EnablePMB05ControlsByStyle()
		' bEnabled stays False unless the style is one of the three listed below, so the skirt
		' styles list is disabled for every other style, including Princess with Inset Panel.
		Dim bEnabled As Boolean = False
		Try
            'Select Case from the current Style Category and enable appropriate controls
            Select Case udtStyleText.UStyle
                Case "Flapper", "Camisole", "Deep Plunge"
                    bEnabled = True
                ' This branch only turns controls on; it never disables the inset buttons, pleat
                ' width or armhole, so for other styles they keep whatever state they already had.
                Case "Princess with Inset Panel"
                    InsetBtns(1).Enabled = True
                    InsetBtns(2).Enabled = True
                    InsetBtns(3).Enabled = True
                    cmbPleatWidth.Enabled = True
                    cmbArmhole.Enabled = True
            End Select

            'Enable the Skirt Styles List Box only for the styles above
            lstSkirtStyles.Enabled = bEnabled
		Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' This procedure enables the hemline sweep options for specific styles
	''' </summary>
	''' <remarks></remarks>
	Friend Sub SetCollectionsHemSweepOptions()
		Try
			' A hem sweep of 2 swaps the flare control in for the hip ease and hip depth controls,
			' and any other sweep value does the reverse.
			Select Case udtStyleText.LStyle
				' For these lower styles cmbFlareDepth is left as it is, and the waist fit has no
				' effect on the hip controls.
				Case "Flared Hip Yoke", "Godet Insert", "Stepped Panel", "Side Pleats", "Side Train", "X Yoke"
					Select Case udtStyle.HemlineSweep
						Case 2
							cmbFlare.Enabled = True
							cmbHipEase.Enabled = False
							cmbHipDepth.Enabled = False
						Case Else
							cmbFlare.Enabled = False
							cmbHipEase.Enabled = True
							cmbHipDepth.Enabled = True
					End Select
				Case Else
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            cmbFlare.Enabled = True
                            cmbFlareDepth.Enabled = True
                            cmbHipEase.Enabled = False
                            cmbHipDepth.Enabled = False
                        Case Else
                            cmbFlare.Enabled = False
                            cmbFlareDepth.Enabled = False

                            ' When the sweep is not 2, a waist fit of 2 still keeps hip ease and
                            ' hip depth disabled.
                            Select Case udtStyle.WaistFit
                                Case 2
                                    cmbHipEase.Enabled = False
                                    cmbHipDepth.Enabled = False
                                Case Else
                                    cmbHipEase.Enabled = True
                                    cmbHipDepth.Enabled = True
                            End Select
                    End Select
			End Select
        Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' Set the options for various WaistFit options
	''' </summary>
	''' <remarks></remarks>
	Friend Sub SetCollectionsWaistFitOptions()
		' Unlike its neighbours this procedure has no Try block, so any exception goes to the
		' caller.
		Select Case udtStyle.WaistFit
			Case 2
				cmbHipEase.Enabled = False
				cmbHipDepth.Enabled = False
				cmbSideWaistPoint.Enabled = False
				cmbSideHipPoint.Enabled = False
			Case Else
				cmbHipEase.Enabled = True
				cmbHipDepth.Enabled = True
				cmbSideWaistPoint.Enabled = True
				cmbSideHipPoint.Enabled = True
		End Select
		' This runs after the waist fit check, so Oversized Kimono gets hip ease enabled even when
		' the waist fit is 2.
		Select Case udtStyleText.UStyle
			Case "Oversized Kimono"
				cmbChestEase.Enabled = False
				cmbHipEase.Enabled = True
			Case Else
				cmbChestEase.Enabled = True
		End Select
	End Sub

	''' <summary>
	''' This procedure enables/disables specific hem treatment options
	''' </summary>
	''' <remarks></remarks>
	Friend Sub CollectionsSetHemTreatmentOptions()
		' gbSetHemTreatment stays True while the controls below change, so the value changed
		' handler skips its updates, and it is set back to False once they are done.
		Try
			'Mark flage to prevent updating code in MeasureForm_ValueChanged
			gbSetHemTreatment = True

			'Disable godet controls until selected
			cmbGodetHeight.Enabled = False
			cmbGodetWidth.Enabled = False
			cmbRuffleWidth.Enabled = False
			cmbRuffleGathers.Enabled = False
			' Treatment 6 is the only value that enables the godet style buttons; godet height and
			' width stay disabled here.
			Select Case udtStyle.HemlineTreatment
				Case 6
					GodetStyleBtns(1).Enabled = True
					GodetStyleBtns(2).Enabled = True
					GodetStyleBtns(3).Enabled = True
				Case Else
					GodetStyleBtns(1).Enabled = False
					GodetStyleBtns(2).Enabled = False
					GodetStyleBtns(3).Enabled = False
			End Select
			' Ruffle gathers are enabled only for treatments 1 and 6, and ruffle width for 1
			' through 11; 0 or any other value leaves both disabled.
			Select Case udtStyle.HemlineTreatment
				Case 1, 6
					cmbRuffleGathers.Enabled = True
					cmbRuffleWidth.Enabled = True
				Case 2, 3, 4, 7, 8, 9, 10, 11
					cmbRuffleWidth.Enabled = True
				Case 5
					cmbRuffleWidth.Enabled = True
			End Select

			'No longer setting hemline treatment so dialogs are active again for next change
			gbSetHemTreatment = False
		Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' This procedure sets various front closure and front neckline options
	''' </summary>
	''' <remarks></remarks>
	Friend Sub SetCollectionsFrontClosureStyles()
		Try
			'Mark flage to prevent updating code in MeasureForm_ValueChanged
			gbSetFrontClosure = True
			' Every front closure change resets the collar to 0 / "No Collar", whatever closure
			' was picked.
			udtStyle.CollarStyle = 0
			udtStyleText.CollarStyle = "No Collar"
            ' cmbButton is cleared first, so it ends up enabled only for front closure 1, 2, 7 or
            ' 8 or back closure 3.
            cmbButton.Enabled = False

            'Enable cmbButton depending on closure type and neckline selected
            Select Case udtStyle.UClosure
                Case 1, 2, 7, 8
                    cmbButton.Enabled = True
            End Select
            Select Case udtStyle.BClosure
                Case 3
                    cmbButton.Enabled = True
            End Select

            'Enable cmbZipperType
			If (udtStyle.UClosure = 3) Or (udtStyle.UClosure = 5) Or (udtStyle.BClosure = 1) Then
				' Reached for front closure 3 or 5 or back closure 1; Or evaluates all three
				' tests.
				cmbZipperType.Enabled = True
			Else
				cmbZipperType.Enabled = False
			End If

            'Logic for Katori and Sari final neckline setttings
            Select Case udtStyleText.UStyle
                Case "Sari Blouse Classic", "Sari Blouse Halter", "Sari Blouse Off Shoulder", "Sari Blouse Strapless", "Sari Blouse Sundress", "Katori Blouse Single", "Katori Blouse Double", "Kator Blouse Center"
            End Select

            'Void the Hold Garment flag
            gbSetFrontClosure = False
		Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' This procedure sets options for the back closure based on a given neckline
	''' </summary>
	''' <remarks></remarks>
	Friend Sub SetCollectionsBackClosureStyles()
		Try
			'Mark flage to prevent updating code in MeasureForm_ValueChanged
			gbSetBackClosure = True

			'Enable cmbButton depending on closure type and neckline selected
			cmbButton.Enabled = False
            ' The same button and zipper rules as the front closure procedure, but the collar is
            ' left unchanged.
            Select Case udtStyle.UClosure
                Case 1, 2, 7, 8
                    cmbButton.Enabled = True
            End Select
            Select Case udtStyle.BClosure
                Case 3
                    cmbButton.Enabled = True
            End Select

            'Enable cmbZipperType
			If (udtStyle.UClosure = 3) Or (udtStyle.UClosure = 5) Or (udtStyle.BClosure = 1) Then
				cmbZipperType.Enabled = True
			Else
				cmbZipperType.Enabled = False
			End If

			'Void the Hold Garment flag
			gbSetBackClosure = False
		Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' This procedure sets options for Belt Styles
	''' </summary>
	''' <remarks></remarks>
	Friend Sub SetCollectionsBeltStyles()
		'Enable cmbBeltWidth when BeltedDress is True
		cmbBeltWidth.Enabled = udtStyle.BeltedFront
	End Sub

	''' <summary>
	''' This procedure enables waist shape options for Sari and Katori blouse styles
	''' </summary>
	''' <remarks></remarks>
	Friend Sub EnableSariWaistStyles()
		Select Case udtStyleText.UStyle
			Case "Sari Blouse Classic", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Sari Blouse Halter", "Sari Blouse Sundress", "Sari Blouse Off Shoulder", "Sari Blouse One Shoulder", "Sari Blouse Strapless"
				FWaistShapeBtns(1).Enabled = True
				FWaistShapeBtns(2).Enabled = True
				BWaistShapeBtns(1).Enabled = True
				BWaistShapeBtns(2).Enabled = True
				chkBeltFront.Enabled = True
			Case Else
				FWaistShapeBtns(1).Enabled = False
				FWaistShapeBtns(2).Enabled = False
				BWaistShapeBtns(1).Enabled = False
				BWaistShapeBtns(2).Enabled = False
				' Styles outside the Sari and Katori list are forced back to waist style 1 front
				' and back, with the front belt cleared, so a shape or belt chosen under one of
				' those styles does not carry over.
				udtStyle.FWaistStyle = 1
				udtStyle.BWaistStyle = 1
				' The stored value is used as the index, so index 1 must exist in both button
				' arrays.
				FWaistShapeBtns(udtStyle.FWaistStyle).Checked = True
				BWaistShapeBtns(udtStyle.BWaistStyle).Checked = True
				chkBeltFront.Enabled = False
				chkBeltFront.Enabled = False
				chkBeltFront.Checked = False
				udtStyle.BeltedFront = False
		End Select
	End Sub
End Module
