' Decides which hem shape buttons the user may pick for the current garment type and style, and
' may reset the chosen hem shape to Straight. The single routine reads shared state in
' giGarmentType, udtStyle and udtStyleText. It writes HemShapeBtns, and in one case DressSkirtBtns
' and HemSweepBtns, and calls AllFormSettings.EnableHemShape to switch every hem shape at once.
' Later blocks override earlier ones, so the order of the blocks decides the final button state.
Option Strict Off
Option Explicit On

Imports System.Resources
Imports Microsoft.VisualBasic

Partial Module modEnableByStyle

#Region "Has been Checked/Scrubbed - 07/03/2010"

	''' <summary>
	''' Button indexes match hem shape codes, so HemShapeBtns(1) is the Straight shape set as code 1
	''' below.
	''' </summary>
	Friend Sub EnableHemShapeByStyle()
		' Garment types 3 and 8 take their rules from the lower style name; every other type uses
		' the upper style name.
		Select Case giGarmentType
			Case 3, 8
				'set some restrictions on fns
				Select Case udtStyleText.LStyle
					' Wrap switches every shape off, then re-enables only buttons 1 and 6.
					Case "Wrap"
						Call AllFormSettings.EnableHemShape(False)
						HemShapeBtns(1).Enabled = True
						HemShapeBtns(6).Enabled = True
					Case "Knife Pleats", "Box Pleats", "Gathered", "Circle", "Handkerchief", "Slinky", "A-Line", "Tiered", "Inset Hem", "Flounced", "Sarong", "Paper Bag", "Asymmetrical", "Chevron", "Eight Panel", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped"
						Call AllFormSettings.EnableHemShape(False)
					' With sweep code 2 or back closure code 4 nothing is enabled here, so the
					' buttons keep the state they had before this call.
					Case Else
						'** turn on Hemshape for everything else
						If Not (udtStyle.HemlineSweep = 2) And Not (udtStyle.BClosure = 4) Then Call AllFormSettings.EnableHemShape(True)
				End Select

				' This second pass only switches off single buttons, on top of whichever outcome
				' the first pass produced.
				Select Case udtStyleText.LStyle
					Case "Inset Panel"
						HemShapeBtns(3).Enabled = False
						HemShapeBtns(8).Enabled = False
					Case "Gored"
						HemShapeBtns(9).Enabled = False
						HemShapeBtns(8).Enabled = False
					Case "Trouser Pleats", "Yoked"
						HemShapeBtns(8).Enabled = False
				End Select


			Case Else
				'** UPPER BODY
				'turn off any hem shapes that are not in style library - this is a style override
				Select Case udtStyleText.UStyle
					Case "Weskit", "Classic Vest", "Hoodie", "Pinafore Vest", "Bolero Vest", "Tie Front", "Waistband", "Victorian", "Bustier", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Jeans", "Bolero", "Shrug", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Scarf Wrap", "Trench Coat", "Hooded Wrap", "Evening Cloak", "Swing Cape", "Cape", "Poncho", "Peplum", "Panel", "Cropped", "Crop Top", "Oversized", "Oversized Shirt", "Yoked Swing", "Swing", "Box", "Tent", "Belted", "Pleated", "Caftan", "Slant Seam", "Bias Cut Slip", "Chemise", "Kimono Robe", "Dress Shirt", "Peasant"
						Call AllFormSettings.EnableHemShape(False)
					' As in the lower branch, a sweep code of 2 leaves the buttons in their prior
					' state.
					Case Else
						If udtStyle.HemlineSweep <> 2 Then Call AllFormSettings.EnableHemShape(True)
				End Select

				'*** override if some arbitrary U style
				Select Case udtStyleText.UStyle
					Case "Wrap Dress"
						Call AllFormSettings.EnableHemShape(False)
						If giGarmentType <> 3 Then HemShapeBtns(1).Enabled = True
						HemShapeBtns(6).Enabled = True
					Case "Inset Yoke", "Twist", "Mock Wrap"
						HemShapeBtns(6).Enabled = False
					Case "Side Placket"
						HemShapeBtns(2).Enabled = False
						HemShapeBtns(8).Enabled = False
					Case "Blazer"
						HemShapeBtns(2).Enabled = False
						HemShapeBtns(3).Enabled = False
						HemShapeBtns(5).Enabled = False
						'***** use for closure
						Select Case udtStyle.UClosure
							' For Blazer, upper closure codes 0, 7 and 8 also remove button 6.
							Case 0, 7, 8
								HemShapeBtns(6).Enabled = False
						End Select
					Case "Capelet"
						HemShapeBtns(1).Enabled = True
						HemShapeBtns(6).Enabled = True
					Case "Asian", "Criss Cross", "One Shoulder"
						HemShapeBtns(6).Enabled = False
						HemShapeBtns(8).Enabled = False
				End Select
		End Select

		' These garment-type limits apply whatever the style, so a button the style blocks enabled
		' can still be switched off here.
		Select Case giGarmentType
			Case 2, 4
				HemShapeBtns(8).Enabled = False
			Case 3, 7, 8
				If udtStyle.HemlineSweep = 3 Then HemShapeBtns(8).Enabled = False
				If udtStyle.ULength = 4 Then HemShapeBtns(8).Enabled = False
				HemShapeBtns(2).Enabled = False
		End Select

		' Closure codes remove buttons 6 and 7 only for garment types 2, 4 and 7.
		Select Case giGarmentType
			Case 2, 4, 7
				Select Case udtStyle.UClosure
					Case 0, 5, 7, 8
						HemShapeBtns(6).Enabled = False
				End Select
				Select Case udtStyle.BClosure
					Case 3, 4
						HemShapeBtns(7).Enabled = False
				End Select
		End Select

		' These checks come after every per-button enable except the type-3 Wrap Dress block
		' below, so they switch all hem shapes off whatever the other style blocks allowed.
		If (udtStyle.FDarts = 13 Or udtStyle.BDarts = 8) Then
			Call AllFormSettings.EnableHemShape(False)
		End If

		Select Case udtStyle.FNeckline
			Case 29, 30
				Call AllFormSettings.EnableHemShape(False)
		End Select

		If udtStyle.HemlineTreatment > 0 Then
			Call AllFormSettings.EnableHemShape(False)
		End If

		' A reset is done only when a style is not being loaded, so a saved hem shape survives
		' loading.
		If gbLoadStyle = False And gbSetHemShape = True Then
			udtStyle.HemShape = 1
			udtStyleText.HemShape = "Straight"
			HemShapeBtns(udtStyle.HemShape).Checked = True
		End If


		' This block runs after the blanket disables so that its enables survive them. For
		' example, with sweep code 3 and hem shape 4, sweep becomes 1, only hem shapes 1 and 6
		' stay enabled, and hem shape becomes 1.
		If udtStyleText.UStyle = "Wrap Dress" And giGarmentType = 3 Then
			DressSkirtBtns(1).Enabled = True
			DressSkirtBtns(5).Enabled = True
			HemSweepBtns(3).Enabled = False
			If udtStyle.HemlineSweep = 3 Then
				udtStyle.HemlineSweep = 1
				udtStyleText.HemlineSweep = "Straight"
				HemSweepBtns(udtStyle.HemlineSweep).Checked = True
			End If
			Call AllFormSettings.EnableHemShape(False)
			HemShapeBtns(1).Enabled = True
			HemShapeBtns(6).Enabled = True
			If udtStyle.HemShape <> 1 And _
				udtStyle.HemShape <> 6 Then
				udtStyle.HemShape = 1
				udtStyleText.HemShape = "Straight"
				HemShapeBtns(udtStyle.HemShape).Checked = True
			End If
		End If
		' The flag is cleared on every path, so a reset request affects only this one call.
		gbSetHemShape = False
	End Sub

#End Region


End Module
