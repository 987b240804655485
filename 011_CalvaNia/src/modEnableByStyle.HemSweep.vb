' Sets which hemline sweep choices are open, and which hip ease and depth combos are enabled, from
' the garment type and the chosen style. The state lives in udtStyle, udtStyleText, HemSweepBtns
' and the combo boxes. When a sweep option is closed while it is selected, the code resets the
' number in udtStyle, its text in udtStyleText and the checked button together, so all three stay
' in step. For types 2, 4 and 7 a front-dart check runs after the style check and can override its
' result.
Partial Module modEnableByStyle
	Friend Sub EnableHemSweepByStyle()
		'Enable/Disable Hemline Sweep based on Style selected - used for both Sewing and Fitting Screens
		Select Case giGarmentType
			' For garment types 3 and 8 the choice rests on LStyle: listed styles turn the sweep
			' off and lock hip ease and depth, while other styles keep the sweep on with some
			' buttons blocked.
			Case 3, 8
				Select Case udtStyleText.LStyle
					Case "Trouser Pleats", "Pleated", "Knife Pleats", "Box Pleats", "Circle", "Handkerchief", "Slinky", "A-Line", "Tiered", "Inset Hem", "Flounced", "Sarong", "Paper Bag", "Asymmetrical", "Chevron", "Eight Panel", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped", "Inset Panel"
						AllFormSettings.EnableHemlineSweep(False)
						cmbHipEase.Enabled = False
						cmbHipDepth.Enabled = False
					Case "Gathered"
						If udtStyle.ULength = 3 Then
							'If Style uses "Gathered" Body Style and has a Short Length, DO NOT apply a Hemline Sweep
							AllFormSettings.EnableHemlineSweep(False)
						Else
							'If Style uses "Gathered" Body Style and has a Length other than short, use the normal rules for what Sweep should be applied
							AllFormSettings.EnableHemlineSweep(True)
							' Button 3 is blocked for longer gathered styles; if it was the
							' current choice, the value falls back to 1, which the code names
							' "Straight".
							HemSweepBtns(3).Enabled = False
							If udtStyle.HemlineSweep = 3 Then
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								HemSweepBtns(udtStyle.HemlineSweep).Checked = True
							End If
						End If
						cmbHipEase.Enabled = False
						cmbHipDepth.Enabled = False
					Case "Wrap"
						AllFormSettings.EnableHemlineSweep(True)
					Case "Jeans"
						AllFormSettings.EnableHemlineSweep(True)
						' Jeans block button 2 instead, with the same fallback to Straight, and
						' leave the hip combos as they were.
						HemSweepBtns(2).Enabled = False
						If udtStyle.HemlineSweep = 2 Then
							udtStyle.HemlineSweep = 1
							udtStyleText.HemlineSweep = "Straight"
							HemSweepBtns(udtStyle.HemlineSweep).Checked = True
						End If
					Case Else
						AllFormSettings.EnableHemlineSweep(True)
						' This tests UStyle, not LStyle, so a "Wrap Dress" upper style also blocks
						' button 3 here.
						If udtStyleText.UStyle = "Wrap Dress" Then
							HemSweepBtns(3).Enabled = False
							If udtStyle.HemlineSweep = 3 Then
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								HemSweepBtns(udtStyle.HemlineSweep).Checked = True
							End If
						End If
				End Select
			' For types 2, 4 and 7 the choice rests on UStyle, and the FDarts block below runs
			' afterwards.
			Case 2, 4, 7
				Select Case udtStyleText.UStyle
					Case "Wrap Dress"
						AllFormSettings.EnableHemlineSweep(True)
						HemSweepBtns(3).Enabled = False
						If udtStyle.HemlineSweep = 3 Then
							udtStyle.HemlineSweep = 1
							udtStyleText.HemlineSweep = "Straight"
							HemSweepBtns(udtStyle.HemlineSweep).Checked = True
						End If
					Case "Side Placket", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Tie Front", "Waistband", "Victorian", "Bustier", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Jeans", "Bolero", "Shrug", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Scarf Wrap", "Trench Coat", "Hooded Wrap", "Evening Cloak", "Swing Cape", "Cape", "Poncho", "Peplum", "Panel", "Cropped", "Crop Top", "Oversized", "Oversized Shirt", "Yoked Swing", "Swing", "Box", "Tent", "Belted", "Caftan", "Slant Seam", "Strapless", "Bias Cut Slip", "Chemise", "Kimono Robe", "Dress Shirt", "Hoodie", "Motorcycle", "Camisole", "Empire Sundress", "Empire Peasant"
						AllFormSettings.EnableHemlineSweep(False)
						' With the sweep disabled, a value is still forced: swing-shaped styles
						' get Flared (2) with flare on and flare depth off, while Peplum keeps the
						' hip combos on with Straight.
						Select Case udtStyleText.UStyle
							Case "Swing", "Yoked Swing", "Belted", "Trench Coat", "Tent"
								cmbHipEase.Enabled = False
								cmbHipDepth.Enabled = False
								cmbFlare.Enabled = True
								cmbFlareDepth.Enabled = False
								udtStyle.HemlineSweep = 2
								udtStyleText.HemlineSweep = "Flared"
								HemSweepBtns(udtStyle.HemlineSweep).Checked = True
							Case "Peplum"
								cmbHipEase.Enabled = True
								cmbHipDepth.Enabled = True
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								HemSweepBtns(udtStyle.HemlineSweep).Checked = True
							Case Else
								cmbHipEase.Enabled = False
								cmbHipDepth.Enabled = False
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								HemSweepBtns(udtStyle.HemlineSweep).Checked = True
						End Select
					Case Else
						' Unlisted styles keep the sweep and hip combos on and leave the current
						' sweep value unchanged.
						cmbHipEase.Enabled = True
						cmbHipDepth.Enabled = True
						AllFormSettings.EnableHemlineSweep(True)
				End Select
				' This runs after the style check and wins over it: for example, a "Wrap Dress"
				' with FDarts 10 ends with the sweep disabled and set to Straight. Other dart
				' values keep the style result.
				Select Case udtStyle.FDarts
					Case 3, 10, 16
						AllFormSettings.EnableHemlineSweep(False)
						cmbHipEase.Enabled = True
						cmbHipDepth.Enabled = True
						udtStyle.HemlineSweep = 1
						udtStyleText.HemlineSweep = "Straight"
						HemSweepBtns(udtStyle.HemlineSweep).Checked = True
					' This forces Flared like the swing styles, but leaves the flare combos as
					' they were.
					Case 11 'Empire Waistline Back Darts
						AllFormSettings.EnableHemlineSweep(False)
						cmbHipEase.Enabled = False
						cmbHipDepth.Enabled = False
						udtStyle.HemlineSweep = 2
						udtStyleText.HemlineSweep = "Flared"
						HemSweepBtns(udtStyle.HemlineSweep).Checked = True
				End Select
		End Select
	End Sub

End Module
