' Sets which pocket option buttons and pocket size lists are usable for the current garment and
' style, and keeps the stored pocket choice and pocket settings consistent with them.
' EnablePocketsTab picks one Integrated* routine by garment type; these enable or disable LPockets
' buttons and reset a no longer allowed udtStyle.LPocket to 0, "No Pocket". EnableLowerPockets and
' EnableToddlerLowerPockets refill the opening, depth and bag combo lists for the chosen lower
' pocket in inches or centimeters, and adjust udtSetting defaults unless gbLoadStyle is set. Every
' routine reads and writes shared module-level state (udtStyle, udtStyleText, udtSetting, udtMeas,
' udtGlobal) instead of taking parameters.
Option Strict Off
Option Explicit On
Module modPocketNavigation
	
	''' <summary>
	''' Entry point for the pocket tab. The garment-specific routine runs first, so any reset of
	''' udtStyle.LPocket to 0 it makes is already in place when the LPocket &gt; 0 test below runs.
	''' </summary>
	Friend Sub EnablePocketsTab()
		' Each garment type has its own availability rules. Only one of the routines runs per
		' call.
		Select Case giGarmentType
			Case Enumerations.GarmentTypes.Dress
				EnableIntegratedDressPockets()
			Case Enumerations.GarmentTypes.Jumpsuit
				EnableIntegratedJumpsuitPockets()
			Case Enumerations.GarmentTypes.Skirt
				EnableIntegratedSkirtPockets()
			Case Enumerations.GarmentTypes.Pant
				EnableIntegratedPantsPockets()
            Case Enumerations.GarmentTypes.ToddlerShirt
                EnableIntegratedToddlerPockets()
            ' Garment types not listed above, including any added later, fall through to the
            ' upper-style rules.
            Case Else
				EnableIntegratedPocketStyles()
		End Select
		
		' The height and width combos are only ever switched on here, never off. With LPocket 0
		' they keep whatever enabled state they already had.
		If udtStyle.LPocket > 0 Then
			cmbLPocketHeight.Enabled = True
			cmbLPocketWidth.Enabled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Enables the height and width combos for pocket slots 1 to 8 when that slot's pocket value is
	''' nonzero, and disables them when it is 0. The control arrays are indexed from 1, matching
	''' Pocket1 to Pocket8.
	''' </summary>
	Friend Sub EnablePocketSettings()
		Try
			' Each block follows the same pattern: 0 means no pocket in that slot, and any other
			' value, negative ones included, enables both combos.
			Select Case udtStyle.Pocket1
				Case 0: cmbPocketHeight(1).Enabled = False : cmbPocketWidth(1).Enabled = False
				Case Else: cmbPocketHeight(1).Enabled = True : cmbPocketWidth(1).Enabled = True
			End Select
			
			Select Case udtStyle.Pocket2
				Case 0: cmbPocketHeight(2).Enabled = False : cmbPocketWidth(2).Enabled = False
				Case Else: cmbPocketHeight(2).Enabled = True : cmbPocketWidth(2).Enabled = True
			End Select
			
			Select Case udtStyle.Pocket3
				Case 0: cmbPocketHeight(3).Enabled = False : cmbPocketWidth(3).Enabled = False
				Case Else: cmbPocketHeight(3).Enabled = True : cmbPocketWidth(3).Enabled = True
			End Select
			
			Select Case udtStyle.Pocket4
				Case 0: cmbPocketHeight(4).Enabled = False : cmbPocketWidth(4).Enabled = False
				Case Else: cmbPocketHeight(4).Enabled = True : cmbPocketWidth(4).Enabled = True
			End Select
			
			Select Case udtStyle.Pocket5
				Case 0: cmbPocketHeight(5).Enabled = False : cmbPocketWidth(5).Enabled = False
				Case Else: cmbPocketHeight(5).Enabled = True : cmbPocketWidth(5).Enabled = True
			End Select
			
			Select Case udtStyle.Pocket6
				Case 0: cmbPocketHeight(6).Enabled = False : cmbPocketWidth(6).Enabled = False
				Case Else: cmbPocketHeight(6).Enabled = True : cmbPocketWidth(6).Enabled = True
			End Select
			
			Select Case udtStyle.Pocket7
				Case 0: cmbPocketHeight(7).Enabled = False : cmbPocketWidth(7).Enabled = False
				Case Else: cmbPocketHeight(7).Enabled = True : cmbPocketWidth(7).Enabled = True
			End Select
			
			Select Case udtStyle.Pocket8
				Case 0: cmbPocketHeight(8).Enabled = False : cmbPocketWidth(8).Enabled = False
				Case Else: cmbPocketHeight(8).Enabled = True : cmbPocketWidth(8).Enabled = True
			End Select
			
		Catch ex As Exception
			' The current method's name comes from reflection, so the message passed to
			' GeneralError names this routine without a hard-coded string.
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(st, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Fills the opening, depth and bag combos for the chosen lower pocket style. The entry range
	''' and step depend on the style and on the unit system. Unless a style is being loaded, it also
	''' pulls udtSetting's stored values toward defaults and then shows them. For dress, jumpsuit,
	''' pant and skirt garments it then limits the front waist darts.
	''' </summary>
	Friend Sub EnableLowerPockets()
		
		' Loop cursor shared by every list-building loop below. Each loop resets it before use.
		Dim X As Double = 0
		
		Try
			' All four combos start disabled. Only the branch for the selected style turns its own
			' combos back on, so LPocket values with no branch, such as 0, 4 or 10, leave all four
			' disabled.
			cmbLPocketHeight.Enabled = False
			cmbPktOpen.Enabled = False
			cmbPktDepth.Enabled = False
			cmbPktBag.Enabled = False
			
			Select Case udtStyle.LPocket
				Case 3
					cmbPktBag.Enabled = True
					' The list is cleared before refilling so repeated calls do not pile up
					' duplicate entries.
					cmbPktBag.Properties.Items.Clear()
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							X = 1
							' Do Until tests before each pass, so the end value is included. From
							' 1 to 7 in quarter steps this adds 25 entries. Steps of 0.25, 0.5 and
							' 1.25 are exact in binary floating point, so from whole or half
							' starting values X lands exactly on the end value instead of drifting
							' past it.
							Do Until X > 7
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							' The clamp runs only while gbLoadStyle is False. When it is True,
							' stored values are shown as they are. The clamp writes back into
							' udtSetting, so the changed value persists beyond this call.
							If gbLoadStyle = False Then
								If udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4
							End If
							' In inches the stored values are shown as they are. The
							' Double-to-Text assignment relies on Option Strict Off for the
							' implicit conversion.
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktBag.Text = udtSetting.BagDepth
						Case Enumerations.enUnits.Centimeters
							X = 2.5
							' 2.5 to 15 in half steps gives 26 entries.
							Do Until X > 15
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.5
							Loop
							If gbLoadStyle = False Then
								If udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4
							End If
							' In centimeters the stored value is multiplied by udtGlobal.dUnits
							' and rounded to RoundUnits decimals. Taking dUnits as 2.54 for the
							' example, a BagDepth of 4 shows as 10.16 when RoundUnits is 2.
							cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
					End Select

				' LPocket 1 enables the opening and bag lists. Height and depth stay disabled.
				Case 1
					cmbPktOpen.Enabled = True
					cmbPktBag.Enabled = True
					cmbPktOpen.Properties.Items.Clear()
					cmbPktBag.Properties.Items.Clear()
					
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							X = 3
							' Opening runs 3 to 7 in quarter steps, giving 17 entries. The bag
							' list that follows runs 2 to 10, giving 33 entries.
							Do Until X > 7
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							X = 2
							Do Until X > 10
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							' Defaults for this style: an opening below 5 is raised to 5, and a
							' bag depth above 2 is lowered to 2.
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
								If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
							End If
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters
                            Dim iBag As Double
							X = 7.5
							' 7.5, 8.75, 10, 11.25, 12.5, 13.75 and 15 are the seven opening
							' entries. They are rounded to one decimal.
							Do Until X > 15
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
								X = X + 1.25
							Loop
							' The bag list's upper bound is the remaining length below the hip
							' depth, measured from 14 and converted and rounded to a whole number
							' with CInt. With HipDepth 8 and dUnits 2.54, 6 × 2.54 = 15.24 gives
							' 15, so the list runs 5 to 15 in half steps, 21 entries. A HipDepth
							' of 14 or more makes the bound 0 or less, and the list stays empty.
							iBag = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
							X = 5
							Do Until X > iBag
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.5
							Loop
							
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
								If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
							End If
							' Centimeter display converts each stored inch-based value with
							' dUnits, the same way as for the bag above.
							cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
					End Select
					
				' LPocket 2 uses the same lists as style 1 but also enables the pocket height
				' combo. Its defaults differ: both opening and bag depth are raised to at least 5.
				Case 2
					cmbLPocketHeight.Enabled = True
					cmbPktOpen.Enabled = True
					cmbPktBag.Enabled = True
					cmbPktOpen.Properties.Items.Clear()
					cmbPktBag.Properties.Items.Clear()
					
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							X = 3
							Do Until X > 7
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							X = 2
							Do Until X > 10
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							' A bag depth of 5 is inside the 2 to 10 inch list, so the forced
							' default always appears among the choices.
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
								If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
							End If
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters
                            Dim iBag As Double
							X = 7.5
							Do Until X > 15
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
								X = X + 1.25
							Loop

							iBag = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
							X = 5
							Do Until X > iBag
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.5
							Loop
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
								If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
							End If
							cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
					End Select
					
				' LPocket 5 enables opening, depth and bag. All three ranges come from the
				' wearer's measurements instead of fixed numbers.
				Case 5
					
					cmbPktOpen.Enabled = True
					cmbPktDepth.Enabled = True
					cmbPktBag.Enabled = True
					cmbPktOpen.Properties.Items.Clear()
					cmbPktDepth.Properties.Items.Clear()
					cmbPktBag.Properties.Items.Clear()
					
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							Dim iPkt As Double
							' The opening limit is one sixth of hip circumference plus ease, minus
							' 1. For HipCir 38 and HipEase 4, 42 / 6 - 1 = 6, so the opening list
							' runs 1 to 6 in quarter steps, 21 entries.
							iPkt = ((udtMeas.HipCir + udtSetting.HipEase) / 6) - 1
							X = 1
							Do Until X > iPkt
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							' Depth runs from a third of the hip depth to half an inch above it,
							' both passed through RoundQtr. The end is recomputed on every pass,
							' but it does not change inside the loop.
							X = RoundQtr(udtSetting.HipDepth / 3)
							Do Until X > RoundQtr(udtSetting.HipDepth - 0.5)
								cmbPktDepth.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							' CInt rounds half to even. HipDepth 9 gives 5, so the bag list runs 1
							' to 5, 17 entries. HipDepth 8.5 gives CInt(5.5) = 6, so it runs 1 to
							' 6.
							iPkt = CInt(14 - udtSetting.HipDepth)
							X = 1
							Do Until X > iPkt
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							' The opening is reset to 1 only when it exceeds 3. Depth is raised to
							' HipDepth - 0.5 when lower, and bag depth is raised to at least 3.
							If gbLoadStyle = False Then
								If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
								If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then
									udtSetting.PktDepth = udtSetting.HipDepth - 0.5
								End If
								If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
							End If
							
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktDepth.Text = udtSetting.PktDepth
							cmbPktBag.Text = udtSetting.BagDepth
							
						Case Enumerations.enUnits.Centimeters
                            Dim iPkt As Double
							iPkt = ((udtMeas.HipCir + udtSetting.HipEase) / 6) - 1
							X = 2.5
							' The opening limit is worked out in inches first and then converted.
							' With the 42-inch example and dUnits 2.54 it becomes 15.24, giving
							' 2.5 to 15 in 1.25 steps, 11 entries.
							iPkt = iPkt * udtGlobal.dUnits
							
							Do Until X > iPkt
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
								X = X + 1.25
							Loop

							' The centimeter depth list starts at a third of the hip depth
							' converted and steps by 1 up to HipDepth - 1 converted. HipDepth 9
							' with 2.54 runs from 7.62 to 19.62, 13 entries, shown to one decimal.
							X = udtSetting.HipDepth / 3 * udtGlobal.dUnits
							iPkt = (udtSetting.HipDepth - 1) * udtGlobal.dUnits
							Do Until X > iPkt
								cmbPktDepth.Properties.Items.Add(Math.Round(X, 1))
								X = X + 1
							Loop
							

                            ' Same bag bound as styles 1 and 2. HipDepth 9 gives CInt(12.7) = 13,
                            ' so the list runs 2 to 13, 23 entries.
                            iPkt = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
							X = 2
							Do Until X > iPkt
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.5
							Loop
							

							If gbLoadStyle = False Then
								If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
								If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then
									udtSetting.PktDepth = udtSetting.HipDepth - 0.5
								End If
								If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
							End If
							cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
					End Select
					
				' LPocket 8 enables height, opening and bag. Depth stays disabled.
				Case 8
					cmbLPocketHeight.Enabled = True
					cmbPktOpen.Enabled = True
					cmbPktBag.Enabled = True
					cmbPktOpen.Properties.Items.Clear()
					cmbPktBag.Properties.Items.Clear()
					
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							X = 3
							Do Until X > 7
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							' The inch bag list is fixed at 1 to 5, 17 entries. The forced minimum
							' bag default of 3 below falls inside it.
							X = 1
							Do Until X > 5
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
								If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
							End If
							
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktBag.Text = udtSetting.BagDepth
							
						Case Enumerations.enUnits.Centimeters
							X = 7.5
							Do Until X > 15
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
								X = X + 1.25
							Loop
							
							' The centimeter bag list is fixed at 2 to 25 in half steps, 47
							' entries, and does not depend on HipDepth.
							X = 2
							Do Until X > 25
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.5
							Loop
							
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
								If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
							End If
							
							cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
					End Select
					
				' LPocket 7 enables opening, depth and bag with short fixed opening and depth
				' ranges.
				Case 7
					cmbPktOpen.Enabled = True
					cmbPktDepth.Enabled = True
					cmbPktBag.Enabled = True
					cmbPktOpen.Properties.Items.Clear()
					cmbPktDepth.Properties.Items.Clear()
					cmbPktBag.Properties.Items.Clear()
					
					
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							X = 2
							Do Until X > 3
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							X = 2
							Do Until X > 4
								cmbPktDepth.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							X = 1
							' The bag bound is CInt(10 - HipDepth), computed again on each pass.
							' HipDepth 8 gives 2, so the list runs 1 to 2, 5 entries. From
							' HipDepth 9.5 upward CInt gives 0 or less, so the list stays empty.
							Do Until X > CInt(10 - udtSetting.HipDepth)
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							
							' Here an oversized depth or bag depth drops to 2 instead of to the
							' largest allowed value. The opening is raised to at least 3.
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 3
								If udtSetting.PktDepth > 4 Then udtSetting.PktDepth = 2
								If udtSetting.BagDepth > 4 Then udtSetting.BagDepth = 2
							End If
							
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktDepth.Text = udtSetting.PktDepth
							cmbPktBag.Text = udtSetting.BagDepth
							
						Case Enumerations.enUnits.Centimeters
							' The centimeter opening list holds only 5, 6.25 and 7.5.
							X = 5
							Do Until X > 7.5
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
								X = X + 1.25
							Loop
							
							X = 5
							Do Until X > 10
								cmbPktDepth.Properties.Items.Add(Math.Round(X, 1))
								X = X + 1
							Loop
							
							X = 2
							' HipDepth 8 with dUnits 2.54 gives CInt(5.08) = 5, so the bag list
							' runs 2 to 5 in half steps, 7 entries.
							Do Until X > CInt((10 - udtSetting.HipDepth) * udtGlobal.dUnits)
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.5
							Loop
							
							' The centimeter defaults differ from the inch ones above: an
							' oversized depth is set to 3 here rather than 2.
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 3
								If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 3
								If udtSetting.BagDepth > 4 Then udtSetting.BagDepth = 2
							End If
							
							cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
							cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
					End Select
					

                ' LPocket 6 and 9 share one branch. Inch lists match style 7, but the defaults
                ' differ, and the centimeter depth list is bounded by the hip depth rather than by
                ' a fixed value.
                Case 6, 9
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()


                    Select Case udtGlobal.iUnits
                        Case Enumerations.enUnits.Inches
                            X = 2
                            Do Until X > 3
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            X = 2
                            Do Until X > 4
                                cmbPktDepth.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            X = 1
                            Do Until X > CInt(10 - udtSetting.HipDepth)
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            ' Depth is capped at 3 and bag depth at 2, both by setting the cap
                            ' value, unlike style 7 which drops them to 2.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 3
                                If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen
                            cmbPktDepth.Text = udtSetting.PktDepth
                            cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters
                            X = 5
                            Do Until X > 7.5
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1.25
                            Loop

                            X = 5
                            ' Depth runs from 5 in whole steps up to HipDepth - 0.5 converted.
                            ' HipDepth 9 with 2.54 gives 21.59, so the entries are 5 to 21, 17 in
                            ' all.
                            Do Until X > ((udtSetting.HipDepth - 0.5) * udtGlobal.dUnits)
                                cmbPktDepth.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1
                            Loop

                            X = 2
                            Do Until X > CInt((10 - udtSetting.HipDepth) * udtGlobal.dUnits)
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.5
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 3
                                ' In centimeters an oversized depth drops to 2, not to the inch
                                ' branch's 3.
                                If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 2
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    End Select

            End Select
			
			' Dart limits apply only to these four garment types. Any other garment leaves the
			' dart buttons untouched.
			Select Case giGarmentType
				Case Enumerations.GarmentTypes.Dress, Enumerations.GarmentTypes.Jumpsuit, _
						Enumerations.GarmentTypes.Pant, Enumerations.GarmentTypes.Skirt
					Select Case udtStyle.LPocket
						' Pocket styles 6, 7, 9 and 10 allow a single front waist dart. Value 10
						' is matched here even though the combo branches above have no case for
						' it.
						Case 6, 7, 9, 10
							FWaistDartBtns(2).Enabled = False
							FWaistDartBtns(3).Enabled = False
							
							' Only a count above 1 is lowered. After the count is set to 1,
							' checking button 1 keeps the visible selection matching the stored
							' count.
							If udtStyle.NumFWaistDarts > 1 Then
								udtStyle.NumFWaistDarts = 1
								FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
							End If
							
						Case Else
							' For pants with any other pocket, the dart choices are handed back to
							' EnablePantDartsByStyle. Dress, jumpsuit and skirt get no change
							' here.
							If giGarmentType = Enumerations.GarmentTypes.Pant Then EnablePantDartsByStyle()
					End Select
			End Select
			
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(st, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Toddler version of EnableLowerPockets. Styles 3, 1, 2, 5 and 8 are handled the same way, and
	''' styles 6, 7 and 9 share one branch with ranges tied to the hip depth. It never touches the
	''' waist dart buttons.
	''' </summary>
	Friend Sub EnableToddlerLowerPockets()
		
		Dim X As Double = 0
		
		Try
			' All four combos start disabled, so a style with no branch below, such as 0, 4 or 10,
			' leaves them all off.
			cmbLPocketHeight.Enabled = False
			cmbPktOpen.Enabled = False
			cmbPktDepth.Enabled = False
			cmbPktBag.Enabled = False
			
			Select Case udtStyle.LPocket
				Case 3
					cmbPktBag.Enabled = True
					cmbPktBag.Properties.Items.Clear()
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							' Same lists and defaults as style 3 in EnableLowerPockets: 25 inch
							' entries or 26 centimeter entries.
							X = 1
							Do Until X > 7
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							If gbLoadStyle = False Then
								If udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4
							End If
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktBag.Text = udtSetting.BagDepth
						Case Enumerations.enUnits.Centimeters
							X = 2.5
							Do Until X > 15
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.5
							Loop
							If gbLoadStyle = False Then
								If udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4
							End If
							cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
					End Select

                ' Same lists and defaults as style 1 in EnableLowerPockets: opening at least 5,
                ' bag depth at most 2.
                Case 1
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()
					
					Select Case udtGlobal.iUnits
						Case Enumerations.enUnits.Inches
							X = 3
							Do Until X > 7
								cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							X = 2
							Do Until X > 10
								cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
								X = X + 0.25
							Loop
							If gbLoadStyle = False Then
								If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
								If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
							End If
							cmbPktOpen.Text = udtSetting.PktOpen
							cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters
                            Dim iBag As Double

                            X = 7.5
                            Do Until X > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1.25
                            Loop
                            iBag = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            X = 5
                            Do Until X > iBag
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.5
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If
                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    End Select

                ' Same as style 2 in EnableLowerPockets: height enabled, and opening and bag depth
                ' raised to at least 5.
                Case 2
                    cmbLPocketHeight.Enabled = True
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case Enumerations.enUnits.Inches
                            X = 3
                            Do Until X > 7
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop
                            X = 2
                            Do Until X > 10
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
                            End If
                            cmbPktOpen.Text = udtSetting.PktOpen
                            cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters
                            Dim iBag As Double
                            X = 7.5
                            Do Until X > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1.25
                            Loop

                            iBag = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            X = 5
                            Do Until X > iBag
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.5
                            Loop
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
                            End If
                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    End Select

                ' Same as style 5 in EnableLowerPockets, with all three ranges taken from hip
                ' circumference, ease and hip depth.
                Case 5

                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case Enumerations.enUnits.Inches
                            Dim iPkt As Double
                            iPkt = ((udtMeas.HipCir + udtSetting.HipEase) / 6) - 1
                            X = 1
                            Do Until X > iPkt
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            X = RoundQtr(udtSetting.HipDepth / 3)
                            Do Until X > RoundQtr(udtSetting.HipDepth - 0.5)
                                cmbPktDepth.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            iPkt = CInt(14 - udtSetting.HipDepth)
                            X = 1
                            Do Until X > iPkt
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
                                If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then
                                    udtSetting.PktDepth = udtSetting.HipDepth - 0.5
                                End If
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen
                            cmbPktDepth.Text = udtSetting.PktDepth
                            cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters
                            Dim iPkt As Double
                            iPkt = ((udtMeas.HipCir + udtSetting.HipEase) / 6) - 1
                            X = 2.5
                            iPkt = iPkt * udtGlobal.dUnits

                            Do Until X > iPkt
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1.25
                            Loop

                            X = udtSetting.HipDepth / 3 * udtGlobal.dUnits
                            iPkt = (udtSetting.HipDepth - 1) * udtGlobal.dUnits
                            Do Until X > iPkt
                                cmbPktDepth.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1
                            Loop


                            iPkt = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            X = 2
                            Do Until X > iPkt
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.5
                            Loop


                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
                                If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then
                                    udtSetting.PktDepth = udtSetting.HipDepth - 0.5
                                End If
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If
                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    End Select

                ' Same as style 8 in EnableLowerPockets: fixed opening list, and a bag list of 1
                ' to 5 inches or 2 to 25 centimeters.
                Case 8
                    cmbLPocketHeight.Enabled = True
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case Enumerations.enUnits.Inches
                            X = 3
                            Do Until X > 7
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            X = 1
                            Do Until X > 5
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen
                            cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters
                            X = 7.5
                            Do Until X > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1.25
                            Loop

                            X = 2
                            Do Until X > 25
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.5
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If

                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    End Select

                ' Styles 6, 7 and 9 share one toddler branch with a smaller opening range than the
                ' adult version. Its depth and bag limits follow the hip depth directly instead of
                ' being measured from 10.
                Case 6, 7, 9
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()


                    Select Case udtGlobal.iUnits
                        Case Enumerations.enUnits.Inches
                            ' Opening runs 1 to 3 in quarter steps, 9 entries. Depth runs from 3
                            ' up to RoundQtr(HipDepth).
                            X = 1
                            Do Until X > 3
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            X = 3
                            Do Until X > RoundQtr(udtSetting.HipDepth)
                                cmbPktDepth.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            X = 2
                            ' The bag bound is HipDepth + 1 with no CInt, so fractional hip depths
                            ' keep quarter precision. HipDepth 6 gives 2 to 7, 21 entries.
                            Do Until X > udtSetting.HipDepth + 1
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.25
                            Loop

                            ' Each value is reset only when it exceeds its limit: an opening above
                            ' 3 becomes 2, a depth above the hip depth becomes 3, and a bag depth
                            ' above hip depth + 1 becomes 2.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 2
                                If udtSetting.PktDepth > udtSetting.HipDepth Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > udtSetting.HipDepth + 1 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen
                            cmbPktDepth.Text = udtSetting.PktDepth
                            cmbPktBag.Text = udtSetting.BagDepth

                        Case Enumerations.enUnits.Centimeters

                            ' The centimeter opening list holds 2.5, 3.75, 5, 6.25 and 7.5.
                            X = 2.5
                            Do Until X > 7.5
                                cmbPktOpen.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1.25
                            Loop

                            ' Depth runs from 7.5 in whole steps to the converted hip depth.
                            ' HipDepth 6 with 2.54 gives 15.24, so the entries are 7.5 to 14.5, 8
                            ' in all.
                            X = 7.5
                            Do Until X > udtSetting.HipDepth * udtGlobal.dUnits
                                cmbPktDepth.Properties.Items.Add(Math.Round(X, 1))
                                X = X + 1
                            Loop

                            X = 5
                            ' HipDepth 6 with 2.54 gives CInt(17.78) = 18, so the bag list runs 5
                            ' to 18 in half steps, 27 entries.
                            Do Until X > CInt((udtSetting.HipDepth + 1) * udtGlobal.dUnits)
                                cmbPktBag.Properties.Items.Add(Math.Round(X, 2))
                                X = X + 0.5
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 2
                                If udtSetting.PktDepth > udtSetting.HipDepth Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > udtSetting.HipDepth + 1 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    End Select
            End Select

        Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(st, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Dress rules. ULength decides whether options 4, 5, 6, 7 and 9 are offered, and LStyle can
	''' remove 1, 2 and 8.
	''' </summary>
	Friend Sub EnableIntegratedDressPockets()
		
		' Unenable toddler pockets
		Select Case udtStyle.ULength
			' ULength 3 or 4 removes five options. Option 8 is not touched in this block.
			Case 3, 4
				LPockets(4).Enabled = False
				LPockets(5).Enabled = False
				LPockets(6).Enabled = False
				LPockets(7).Enabled = False
				
				LPockets(9).Enabled = False
				' If toddler pockets chosen change to no pocket
				Select Case udtStyle.LPocket
					' Only styles 5, 6, 7 and 9 are reset. A stored 4 stays selected even though
					' its button is now disabled. LPocket is set to 0 before indexing, so the
					' Checked line selects button 0.
					Case 5, 6, 7, 9
						udtStyle.LPocket = 0
						udtStyleText.LPocket = "No Pocket"
						LPockets(udtStyle.LPocket).Checked = True
				End Select
			' Any other length turns the five options back on without changing the current
			' selection.
			Case Else
				LPockets(4).Enabled = True
				LPockets(5).Enabled = True
				LPockets(6).Enabled = True
				LPockets(7).Enabled = True
				
				LPockets(9).Enabled = True
		End Select
		
		' LStyle 4, 7 or 15 disables options 1, 2 and 8 but does not reset a selection already on
		' one of them. Nothing in this routine re-enables those three for other LStyle values.
		Select Case udtStyle.LStyle
			Case 4, 7, 15
				LPockets(1).Enabled = False
				LPockets(2).Enabled = False
				LPockets(8).Enabled = False
		End Select
		
	End Sub
	
	''' <summary>
	''' Jumpsuit rules. Only ULength 1 or 2 offers options 4, 5, 6, 7 and 9. Every other length
	''' disables them and resets styles 5, 6, 7 and 9 to No Pocket.
	''' </summary>
	Friend Sub EnableIntegratedJumpsuitPockets()
		
		' Unenable toddler pockets
		Select Case udtStyle.ULength
			Case 1, 2
				LPockets(4).Enabled = True
				LPockets(5).Enabled = True
				LPockets(6).Enabled = True
				LPockets(7).Enabled = True
				LPockets(9).Enabled = True
			Case Else
				LPockets(4).Enabled = False
				LPockets(5).Enabled = False
				LPockets(6).Enabled = False
				LPockets(7).Enabled = False
				LPockets(9).Enabled = False
				
				' If toddler pockets chosen change to no pocket
				Select Case udtStyle.LPocket
					Case 5, 6, 7, 9
						udtStyle.LPocket = 0
						udtStyleText.LPocket = "No Pocket"
						LPockets(udtStyle.LPocket).Checked = True
				End Select
		End Select
		
	End Sub
	
	''' <summary>
	''' Pants rules, matched on the exact LStyle text rather than its number, so a renamed style
	''' falls into Case Else. Each group resets the current selection when it lands on a disabled
	''' option.
	''' </summary>
	Friend Sub EnableIntegratedPantsPockets()
		
		Select Case udtStyleText.LStyle
			' These styles enable 5, 6, 7 and 9, but leave 3 and 10 in whatever state they had.
			Case "Classic Jeans", "Hip Huggers", "Pull On"
				LPockets(5).Enabled = True
				LPockets(6).Enabled = True
                LPockets(7).Enabled = True
                LPockets(9).Enabled = True
            ' Sailor removes 10 as well as 5, 6, 7 and 9, and resets a selection on any of them.
            Case "Sailor"
                LPockets(10).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            ' Styles in this group also lose option 3, so only 0, 1, 2, 4 and 8 stay as they were.
            Case "No Sideseam", "Stretch Yoke", "No Ss Boyfriend", "Running Shorts", "Bikini Briefs", _
            "Boxers", "Panel", "Side Placket", "Tap Shorts", "Wrap Pants", "Tights", "Leggings", _
            "Bloomers"

                LPockets(10).Enabled = False
                LPockets(3).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    Case 3, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            ' These styles remove 5, 6, 7 and 9 only, and reset a selection on any of them.
            Case "Sweat Pants", "Pegged", "Briefs", "Work Out", "Inset Panel"
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            Case Else
                ' If toddler pockets chosen change to no pocket
                Select Case udtStyle.LWaist
                    ' For unlisted styles the waist decides: LWaist 1, 2, 4, 6 or 8 keeps 5, 6, 7
                    ' and 9 available. Any other waist removes them and resets a selection on
                    ' them.
                    Case 1, 2, 4, 6, 8
                        LPockets(5).Enabled = True
                        LPockets(6).Enabled = True
                        LPockets(7).Enabled = True
                        LPockets(9).Enabled = True
                    Case Else
                        LPockets(5).Enabled = False
                        LPockets(6).Enabled = False
                        LPockets(7).Enabled = False
                        LPockets(9).Enabled = False

                        Select Case udtStyle.LPocket
                            Case 5, 6, 7, 9
                                udtStyle.LPocket = 0
                                udtStyleText.LPocket = "No Pocket"
                                LPockets(udtStyle.LPocket).Checked = True
                        End Select
                End Select

        End Select

    End Sub
	
	''' <summary>
	''' Skirt rules. Every option from 0 to 10 is enabled first and then narrowed in two passes,
	''' first by the LStyle text and then by LWaist. The second pass can only disable further and
	''' never re-enables.
	''' </summary>
	Friend Sub EnableIntegratedSkirtPockets()
		
		' The blanket enable must come first. Without it, options disabled for a previous style
		' would stay off after switching to a style that allows them.
		LPockets(0).Enabled = True
		LPockets(2).Enabled = True
		LPockets(1).Enabled = True
		LPockets(8).Enabled = True
		LPockets(3).Enabled = True
		LPockets(10).Enabled = True
		LPockets(4).Enabled = True
		LPockets(5).Enabled = True
		LPockets(6).Enabled = True
		LPockets(7).Enabled = True
        LPockets(9).Enabled = True


        Select Case udtStyleText.LStyle
            ' Listed styles keep all eleven options. The empty case exists so they do not fall
            ' into Case Else.
            Case "Classic", "Trouser Pleats", "Gored", "Jeans", "Hip Hugger", "Yoked", "A-Line", _
            "Puzzle", "Inset Hem", "Tiered", "Flounced", "Chevron" ' Enable pockets
            ' These styles keep only options 0 and 3.
            Case "Paper Bag", "Knife Pleats", "Eight Panel", "Inset Panel"
                LPockets(2).Enabled = False
                LPockets(1).Enabled = False
                LPockets(8).Enabled = False
                LPockets(10).Enabled = False
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                ' Any selection other than 3 is forced to No Pocket, including selections that
                ' were already 0.
                If udtStyle.LPocket <> 3 Then
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
                    LPockets(udtStyle.LPocket).Checked = True
                End If

            ' These styles lose 4, 5, 6, 7, 9 and 10, leaving 0, 1, 2, 3 and 8.
            Case "Pull On", "Scarf Hem", "Asymmetrical", "Slinky", "Circle", "Handkerchief", _
            "Box Pleats", "Gathered", "Sarong", "Crinoline", "Dirndl", "Petticoat", "Hoop Skirt" ' Grey out pockets

				LPockets(10).Enabled = False
				LPockets(4).Enabled = False
				LPockets(5).Enabled = False
				LPockets(6).Enabled = False
				LPockets(7).Enabled = False
				LPockets(9).Enabled = False
				
                Select Case udtStyle.LPocket
                    Case 4, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
						udtStyleText.LPocket = "No Pocket"
						LPockets(udtStyle.LPocket).Checked = True
				End Select
				
			' Unlisted styles also lose 3, leaving only 0, 1, 2 and 8.
			Case Else
				LPockets(4).Enabled = False
				LPockets(5).Enabled = False
				LPockets(6).Enabled = False
				LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                LPockets(3).Enabled = False
                LPockets(10).Enabled = False
				Select Case udtStyle.LPocket
                    Case 3, 4, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
						udtStyleText.LPocket = "No Pocket"
						LPockets(udtStyle.LPocket).Checked = True
				End Select
				
		End Select
		
		' LWaist 3, 5, 9 or 11 removes 4, 5, 6, 7 and 9 even when the style allowed them. Because
		' this runs second, it overrides the style pass.
		Select Case udtStyle.LWaist
            Case 3, 5, 9, 11
				LPockets(4).Enabled = False
				LPockets(5).Enabled = False
				LPockets(6).Enabled = False
				LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 4, 5, 6, 7, 9
                        udtStyle.LPocket = 0
						udtStyleText.LPocket = "No Pocket"
						LPockets(udtStyle.LPocket).Checked = True
				End Select
		End Select
		
	End Sub
	
			
	
	''' <summary>
	''' Rules for every garment type without its own routine, keyed on the upper style text. The
	''' listed styles lose options 3 and 8, and a selection on either is reset.
	''' </summary>
	Friend Sub EnableIntegratedPocketStyles()
		
		Select Case udtStyleText.UStyle
            Case "Tail Coat", "Ribbing Inset", "Caftan", "Cropped", "Box", "Tie Front", "Shrug", _
            "Classic Vest", "Pinafore Vest", "Bolero Vest", "Bolero", "Crop Top", "Capelet", _
            "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet"

                LPockets(3).Enabled = False
                LPockets(8).Enabled = False
                Select Case udtStyle.LPocket
                    Case 3, 8
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
            ' Other styles re-enable option 3. Option 8 is left as it was.
            Case Else
                LPockets(3).Enabled = True

        End Select
    End Sub
	
	''' <summary>
	''' Toddler-shirt rules keyed on the UStyle text, with the Skirt case also checking LStyle. A
	''' final waist check runs after the style choice and can remove 5, 6 and 7 again.
	''' </summary>
	Friend Sub EnableIntegratedToddlerPockets()
		
		Select Case udtStyleText.UStyle
            ' These styles remove 3, 5, 6, 7 and 10, and reset a selection on any of them. Option
            ' 9 is not touched.
            Case "Leotard", "Cape", "Capelet", "Bolero", "Vest", "Dress Shirt", "Shrug", _
            "Panel Pants", "Tights", "Briefs", "Bloomers", "Sweat Pants" ' Grey out pockets

                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(3).Enabled = False
                LPockets(10).Enabled = False
                Select Case udtStyle.LPocket
                    Case 3, 5, 6, 7, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
			' Skort keeps option 3 but removes 5, 6, 7 and 10.
			Case "Skort" ' Allow Lower Pockets
				LPockets(5).Enabled = False
				LPockets(6).Enabled = False
				LPockets(7).Enabled = False
				LPockets(10).Enabled = False
				LPockets(3).Enabled = True
				Select Case udtStyle.LPocket
                    Case 5, 6, 7, 10
                        udtStyle.LPocket = 0
						udtStyleText.LPocket = "No Pocket"
						LPockets(udtStyle.LPocket).Checked = True
				End Select
				
			' For the Skirt upper style, the lower style decides. Gathered, Circle and
			' Handkerchief remove the same five options as the first group, and other skirts
			' enable all five.
			Case "Skirt"
				Select Case udtStyleText.LStyle
					Case "Gathered", "Circle", "Handkerchief"
						LPockets(5).Enabled = False
						LPockets(6).Enabled = False
						LPockets(7).Enabled = False
						LPockets(3).Enabled = False
						LPockets(10).Enabled = False
						Select Case udtStyle.LPocket
							Case 3, 5, 6, 7, 10
								udtStyle.LPocket = 0
								udtStyleText.LPocket = "No Pocket"
								LPockets(udtStyle.LPocket).Checked = True
						End Select
					Case Else
						LPockets(5).Enabled = True
						LPockets(6).Enabled = True
						LPockets(7).Enabled = True
						LPockets(3).Enabled = True
						LPockets(10).Enabled = True
				End Select
				
			' These styles enable all five options without changing the current selection.
			Case "Classic Pants", "Jeans", "Culottes"
				LPockets(5).Enabled = True
				LPockets(6).Enabled = True
				LPockets(7).Enabled = True
				LPockets(3).Enabled = True
				LPockets(10).Enabled = True
				
			' Any other upper style keeps 3 and 10 but removes 5, 6 and 7.
			Case Else
				
				LPockets(5).Enabled = False
				LPockets(6).Enabled = False
				LPockets(7).Enabled = False
				LPockets(3).Enabled = True
				LPockets(10).Enabled = True
				
				Select Case udtStyle.LPocket
                    Case 5, 6, 7
                        udtStyle.LPocket = 0
						udtStyleText.LPocket = "No Pocket"
						LPockets(udtStyle.LPocket).Checked = True
				End Select
				
		End Select
		
		' LWaist 3 or 10 removes 5, 6 and 7 after the style pass, even for styles that just
		' enabled them, and resets a selection on them.
		If udtStyle.LWaist = 3 OrElse udtStyle.LWaist = 10 Then
			LPockets(5).Enabled = False
			LPockets(6).Enabled = False
			LPockets(7).Enabled = False
			Select Case udtStyle.LPocket
                Case 5, 6, 7
                    udtStyle.LPocket = 0
					udtStyleText.LPocket = "No Pocket"
					LPockets(udtStyle.LPocket).Checked = True
			End Select
		End If
		
	End Sub
	
End Module
