' Sets which garment-option controls are enabled from the current style, and corrects the chosen
' options to match. It reads the shared udtStyle record (numeric codes), the udtStyleText record
' (names such as "Straight") and giGarmentType, calls group switches such as
' AllFormSettings.EnableHemlineSweep or helpers like EnableHemTreatment, then adjusts single
' buttons and checkboxes, so later steps inside a routine override earlier ones. When an option is
' disabled while it is selected, the routine rewrites both records and checks the matching button,
' keeping the code, its text and the form in step. Several routines read values that others write,
' such as HemShape, HemlineSweep and HemlineTreatment, so the results depend on the order the
' routines are called in.
Option Strict Off
Option Explicit On
Imports System.Resources
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic

Module modEnableByStyle

	''' <summary>
	''' Chooses hemline sweep availability from the lower style for garment types 3 and 8, and from
	''' the upper style for types 2, 4 and 7; any other garment type leaves the controls untouched.
	''' It also switches the hip ease and hip depth combos, but branches that do not set them leave
	''' them as the previous call left them.
	''' </summary>
	Friend Sub EnableHemSweepByStyle()
		'Enable/Disable Hemline Sweep based on Style selected - used for both Sewing and Fitting Screens
		Select Case giGarmentType
			' Lower-style branch; the upper style is consulted here only for the Wrap Dress case
			' further down.
			Case 3, 8
				Select Case udtStyleText.LStyle
					Case "Trouser Pleats", "Pleated", "Knife Pleats", "Box Pleats", "Circle", "Handkerchief", "Slinky", "A-Line", "Tiered", "Inset Hem", "Flounced", "Sarong", "Paper Bag", "Asymmetrical", "Chevron", "Eight Panel", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped", "Inset Panel"
						AllFormSettings.EnableHemlineSweep(False)
						cmbHipEase.Enabled = False
						cmbHipDepth.Enabled = False
					Case "Gathered"
						' ULength 3 turns sweep off entirely, while any other length enables the
						' group but withholds sweep button 3. Example: a gathered skirt with
						' ULength 2 and HemlineSweep 3 is moved to sweep 1 with the text Straight,
						' and button 1 is checked.
						If udtStyle.ULength = 3 Then
							'If Style uses "Gathered" Body Style and has a Short Length, DO NOT apply a Hemline Sweep
							AllFormSettings.EnableHemlineSweep(False)
						Else
							'If Style uses "Gathered" Body Style and has a Length other than short, use the normal rules for what Sweep should be applied
							AllFormSettings.EnableHemlineSweep(True)
							HemSweepBtns(3).Enabled = False
							' The sweep code doubles as the index into HemSweepBtns, so a
							' selection sitting on the button just disabled is moved to 1, and the
							' record, its text and the checked button change together; the same
							' pattern recurs throughout the module.
							If udtStyle.HemlineSweep = 3 Then
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								HemSweepBtns(udtStyle.HemlineSweep).Checked = True
							End If
						End If
						' The hip combos go off for Gathered whatever the length.
						cmbHipEase.Enabled = False
						cmbHipDepth.Enabled = False
					' Wrap enables sweep without touching the hip combos, so they keep the state
					' the previous call gave them.
					Case "Wrap"
						AllFormSettings.EnableHemlineSweep(True)
					Case "Jeans"
						AllFormSettings.EnableHemlineSweep(True)
						' Jeans withholds sweep 2 instead, falling back to Straight when 2 was
						' chosen.
						HemSweepBtns(2).Enabled = False
						If udtStyle.HemlineSweep = 2 Then
							udtStyle.HemlineSweep = 1
							udtStyleText.HemlineSweep = "Straight"
							HemSweepBtns(udtStyle.HemlineSweep).Checked = True
						End If
					Case Else
						AllFormSettings.EnableHemlineSweep(True)
						' A skirt paired with the Wrap Dress upper style loses sweep 3, the same
						' restriction that upper garments get below.
						If udtStyleText.UStyle = "Wrap Dress" Then
							HemSweepBtns(3).Enabled = False
							If udtStyle.HemlineSweep = 3 Then
								udtStyle.HemlineSweep = 1
								udtStyleText.HemlineSweep = "Straight"
								HemSweepBtns(udtStyle.HemlineSweep).Checked = True
							End If
						End If
				End Select
			' For types 2, 4 and 7 the upper style decides first, and the front dart code
			' afterwards can override that result.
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
					' These styles take a fixed sweep rather than a user choice: the group is
					' switched off and the nested select writes the sweep the style needs.
					Case "Side Placket", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Tie Front", "Waistband", "Victorian", "Bustier", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Jeans", "Bolero", "Shrug", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Scarf Wrap", "Trench Coat", "Hooded Wrap", "Evening Cloak", "Swing Cape", "Cape", "Poncho", "Peplum", "Panel", "Cropped", "Crop Top", "Oversized", "Oversized Shirt", "Yoked Swing", "Swing", "Box", "Tent", "Belted", "Caftan", "Slant Seam", "Strapless", "Bias Cut Slip", "Chemise", "Kimono Robe", "Dress Shirt", "Hoodie", "Motorcycle", "Camisole", "Empire Sundress", "Empire Peasant"
						AllFormSettings.EnableHemlineSweep(False)
						Select Case udtStyleText.UStyle
							' The swing-type styles are forced to sweep 2, Flared, with the flare
							' combo on and flare depth off. Peplum keeps the hip combos on with
							' Straight, and every other listed style gets Straight with the hip
							' combos off.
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
						cmbHipEase.Enabled = True
						cmbHipDepth.Enabled = True
						AllFormSettings.EnableHemlineSweep(True)
				End Select
				' Runs after the style choice and wins over it. FDarts 3, 10 and 16 force Straight
				' with the hip combos on, and 11 forces Flared with them off, even for a style
				' that had just enabled sweep. Other dart codes keep the style's result.
				Select Case udtStyle.FDarts
					Case 3, 10, 16
						AllFormSettings.EnableHemlineSweep(False)
						cmbHipEase.Enabled = True
						cmbHipDepth.Enabled = True
						udtStyle.HemlineSweep = 1
						udtStyleText.HemlineSweep = "Straight"
						HemSweepBtns(udtStyle.HemlineSweep).Checked = True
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

	''' <summary>
	''' Enables the hem shape buttons in layered passes: a style pass, per-style button exceptions,
	''' garment-type and closure limits, then overrides from darts, neckline and hemline treatment,
	''' and a final Wrap Dress rule for type 3. Each pass changes only the buttons it names, so the
	''' final state is the combined result of all the passes, in this order.
	''' </summary>
	Friend Sub EnableHemShapeByStyle()
		Select Case giGarmentType
			Case 3, 8
				'set some restrictions on fns
				Select Case udtStyleText.LStyle
					Case "Wrap"
						Call AllFormSettings.EnableHemShape(False)
						HemShapeBtns(1).Enabled = True
						HemShapeBtns(6).Enabled = True
					Case "Knife Pleats", "Box Pleats", "Gathered", "Circle", "Handkerchief", "Slinky", "A-Line", "Tiered", "Inset Hem", "Flounced", "Sarong", "Paper Bag", "Asymmetrical", "Chevron", "Eight Panel", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped"
						Call AllFormSettings.EnableHemShape(False)
					Case Else
						'** turn on Hemshape for everything else
						If Not (udtStyle.HemlineSweep = 2) And Not (udtStyle.BClosure = 4) Then Call AllFormSettings.EnableHemShape(True)
				End Select

				' A second pass that removes single shapes from the state just set; lower styles
				' not listed keep the whole group.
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


			' Every garment type other than 3 and 8 is handled by the upper style here.
			Case Else
				'** UPPER BODY
				'turn off any hem shapes that are not in style library - this is a style override
				Select Case udtStyleText.UStyle
					Case "Weskit", "Classic Vest", "Hoodie", "Pinafore Vest", "Bolero Vest", "Tie Front", "Waistband", "Victorian", "Bustier", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Jeans", "Bolero", "Shrug", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Scarf Wrap", "Trench Coat", "Hooded Wrap", "Evening Cloak", "Swing Cape", "Cape", "Poncho", "Peplum", "Panel", "Cropped", "Crop Top", "Oversized", "Oversized Shirt", "Yoked Swing", "Swing", "Box", "Tent", "Belted", "Pleated", "Caftan", "Slant Seam", "Bias Cut Slip", "Chemise", "Kimono Robe", "Dress Shirt", "Peasant"
						Call AllFormSettings.EnableHemShape(False)
					Case Else
						' As for skirts, a Flared sweep (2) leaves the group untouched rather than
						' enabling it.
						If udtStyle.HemlineSweep <> 2 Then Call AllFormSettings.EnableHemShape(True)
				End Select

				'*** override if some arbitrary U style
				Select Case udtStyleText.UStyle
					' Wrap Dress limits the choice to shapes 1 and 6 by calling the group switch
					' with False and then re-enabling those two buttons.
					Case "Wrap Dress"
						Call AllFormSettings.EnableHemShape(False)
						If giGarmentType <> 3 Then HemShapeBtns(1).Enabled = True
						HemShapeBtns(6).Enabled = True
					Case "Inset Yoke", "Twist", "Mock Wrap"
						HemShapeBtns(6).Enabled = False
					Case "Side Placket"
						HemShapeBtns(2).Enabled = False
						HemShapeBtns(8).Enabled = False
					' Blazer always drops shapes 2, 3 and 5, and also drops shape 6 when UClosure
					' is 0, 7 or 8.
					Case "Blazer"
						HemShapeBtns(2).Enabled = False
						HemShapeBtns(3).Enabled = False
						HemShapeBtns(5).Enabled = False
						'***** use for closure
						Select Case udtStyle.UClosure
							Case 0, 7, 8
								HemShapeBtns(6).Enabled = False
						End Select
					' Capelet only re-enables shapes 1 and 6 on top of the first pass; it disables
					' nothing.
					Case "Capelet"
						HemShapeBtns(1).Enabled = True
						HemShapeBtns(6).Enabled = True
					Case "Asian", "Criss Cross", "One Shoulder"
						HemShapeBtns(6).Enabled = False
						HemShapeBtns(8).Enabled = False
				End Select
		End Select

		' Garment-type limits applied after the style passes. Shape 8 is never available for types
		' 2 and 4; for types 3, 7 and 8 it is removed when the sweep is 3 or ULength is 4, and
		' shape 2 is always removed for those types.
		Select Case giGarmentType
			Case 2, 4
				HemShapeBtns(8).Enabled = False
			Case 3, 7, 8
				If udtStyle.HemlineSweep = 3 Then HemShapeBtns(8).Enabled = False
				If udtStyle.ULength = 4 Then HemShapeBtns(8).Enabled = False
				HemShapeBtns(2).Enabled = False
		End Select

		' Closure limits for types 2, 4 and 7: UClosure 0, 5, 7 or 8 removes shape 6, and BClosure
		' 3 or 4 removes shape 7.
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

		' Necklines 29 and 30 switch the whole group off as well.
		Select Case udtStyle.FNeckline
			Case 29, 30
				Call AllFormSettings.EnableHemShape(False)
		End Select

		' Any hemline treatment other than 0 rules out a hem shape; EnableHemlineTreatmentByStyle
		' applies the reverse rule and disables treatments when HemShape is above 1.
		If udtStyle.HemlineTreatment > 0 Then
			Call AllFormSettings.EnableHemShape(False)
		End If

		' A one-shot reset: when no style is being loaded and gbSetHemShape has been raised, the
		' shape returns to 1, Straight, even if that button was just disabled. The flag is cleared
		' at the end of the sub, so the next call keeps the user's shape unless the flag is raised
		' again.
		If gbLoadStyle = False And gbSetHemShape = True Then
			udtStyle.HemShape = 1
			udtStyleText.HemShape = "Straight"
			HemShapeBtns(udtStyle.HemShape).Checked = True
		End If


		' Placed last so that it survives the dart, neckline and treatment overrides above. A type
		' 3 Wrap Dress always ends with dress skirt buttons 1 and 5 on, sweep 3 withheld, and the
		' hem shape limited to 1 or 6. Example: HemShape 4 becomes 1 and Straight is checked,
		' while HemShape 6 is kept.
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
		gbSetHemShape = False
	End Sub

    ''' <summary>
    ''' Enables the treatments only when HemShape is 1; in every other case the enable state is
    ''' either left as it was or switched off. The style result is then overridden by the neckline
    ''' and hem shape checks at the end.
    ''' </summary>
    Friend Sub EnableHemlineTreatmentByStyle()
        'This sub enables Hemline Treatment options by garment, then style.
        'Also enables the Bottom Hem treatments Button on the Form.

        'Dresses
        Select Case gigarmentType
            ' Skirt types 8 and 3 follow the lower style; gigarmentType above is giGarmentType,
            ' because VB names ignore case.
            Case 8, 3
                Select Case udtStyleText.LStyle

                    ' These skirts take no treatment: the group is switched off and the selection
                    ' is reset to 0, None, whose code is also its HemBtns index.
                    Case "Circle", "Scarf Hem", "Knife Pleats", "Slinky", "Tiered", "Inset Hem",
                         "Flounced", "Sarong", "Paper Bag", "Chevron", "Eight Panel", "Dirndl",
                         "Crinoline", "Petticoat", "Hoop Skirt", "Draped", "Wrap", "Box Pleats", "Handkerchief",
                         "Asymmetrical"

                        EnableHemTreatment(False)
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True

                    ' Gathered offers only buttons 0 and 1. A treatment of 6 that is already
                    ' chosen is kept, and any other value, including 1, is reset to None.
                    Case "Gathered"

                        EnableHemTreatment(False)
                        HemBtns(0).Enabled = True
                        HemBtns(1).Enabled = True
                        If udtStyle.HemlineTreatment <> 6 Then
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                        End If

                    ' Yoked skirts are decided by the yoke's own style in LYoke, with the same
                    ' three outcomes as the outer lower style.
                    Case "Yoked"

                        Select Case udtStyleText.LYoke

                            Case "Circle", "Pleated", "Handkerchief", "Draped"
                                EnableHemTreatment(False)
                                udtStyle.HemlineTreatment = 0
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True

                            Case "Gathered"
                                EnableHemTreatment(False)
                                HemBtns(0).Enabled = True
                                HemBtns(1).Enabled = True
                                If udtStyle.HemlineTreatment <> 6 Then
                                    udtStyle.HemlineTreatment = 0
                                    udtStyleText.HemlineTreatment = "None"
                                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                                End If

                            Case Else
                                ' With any shape other than 1 the group is left as it is here,
                                ' until the check at the end of the sub switches it off for shapes
                                ' above 1.
                                If udtStyle.HemShape = 1 Then
                                    EnableHemTreatment(True)
                                End If


                        End Select

                    Case Else
                        If udtStyle.HemShape = 1 Then
                            EnableHemTreatment(True)
                        End If

                End Select

            Case Else

                ' All non-skirt garment types follow the upper style.
                Select Case udtStyleText.UStyle

                    Case "Weskit", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Tie Front", "Waistband", "Victorian",
                        "Bustier", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Jeans", "Bolero",
                        "Shrug", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Scarf Wrap",
                        "Trench Coat", "Hooded Wrap", "Evening Cloak", "Poncho", "Tent", "Belted", "Yoked Swing", "Swing",
                        "Pleated", "Caftan", "Slant Seam", "Chemise", "Side Placket", "Kimono Robe", "Dress Shirt"

                        EnableHemTreatment(False)
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                    Case Else

                        If udtStyle.HemShape = 1 Then
                            EnableHemTreatment(True)
                        End If
                End Select
        End Select

        'Now disable Hemline Treatments if Necklines are Scarf or Shawl
        If udtStyle.FNeckline = 29 Then
            ' Runs after the style pass, so it overrides any enable made there.
            EnableHemTreatment(False)
            udtStyle.HemlineTreatment = 0
            udtStyleText.HemlineTreatment = "None"
            HemBtns(udtStyle.HemlineTreatment).Checked = True
        End If

        'And disable Hemeline treatments if the Hemline Shape is 'Narrowed'
        If udtStyle.HemShape > 1 Then
            ' HemShape 2 or higher disables the group but keeps the stored treatment value, unlike
            ' the resets above.
            EnableHemTreatment(False)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' When no style is being loaded, both yokes are forced on in the checkboxes and in the record,
    ''' so the dart code below always takes the yoke path in that case; while a style is loading,
    ''' the stored FYoke and BYoke decide. Each call re-enables every yoke seam and yoke style
    ''' button before anything else.
    ''' </summary>
    Friend Sub EnableYokesByStyle()
        'This routine ENABLES ALL Yoke options
        'then Disables or Enables appropriate Yoke options, Necklines and Darts based on the Style selected.

        If gbLoadStyle = False Then
            chkFYoke.Checked = True
            chkBYoke.Checked = True
            udtStyle.FYoke = True
            udtStyle.BYoke = True
        End If

        'Enable the Yoke Components
        YokeSeamBtns(3).Enabled = True '5%
        YokeSeamBtns(2).Enabled = True '10%
        YokeSeamBtns(1).Enabled = True '20%
        YokeSeamBtns(4).Enabled = True '30%
        YokeSeamBtns(5).Enabled = True '40%

        YokeStyleBtns(1).Enabled = True 'Straight
        YokeStyleBtns(2).Enabled = True 'Curved
        YokeStyleBtns(3).Enabled = True 'Shaped

        'Disable Yoke Gathers Combos
        cmbYokeGathers.Enabled = False

        'Disable and Enable the appropriate Yoke Depth Combos
        Select Case udtStyle.YokeSeam

            ' Yoke seam 4 has no front yoke depth, so only the back depth combo stays on.
            Case 4
                cmbFYokeDepth.Enabled = False
                cmbBYokeDepth.Enabled = True

            Case Else
                cmbFYokeDepth.Enabled = True
                cmbBYokeDepth.Enabled = True

        End Select

        'Enable Front Necklines
        If gbSetFrontNeck = False Then
            ' The front and back neckline refreshes each run only while their gbSet flag is False;
            ' when the flag is True the necklines are not touched here.
            EnableFrontNecklinesByStyle()
        End If

        'Enable Back Necklines
        If gbSetBackNeck = False Then
            EnableBackNecklinesByStyle()
        End If

        'Enable Front and Back Darts by Style
        If udtStyle.FYoke = False Then
            ' Without a front yoke the style decides the front darts. With a yoke, only dart
            ' buttons 0, 1 and 8 remain, and ResetFrontDartOption is called after the buttons are
            ' limited, so it sees the reduced set.
            EnableFrontDartsByStyle()
        Else
            EnableFrontDarts(False)
            UFDartBtns(0).Enabled = True
            UFDartBtns(1).Enabled = True
            UFDartBtns(8).Enabled = True
            ResetFrontDartOption()
        End If

        If udtStyle.BYoke = False Then
            ' The back follows the same rule, keeping back dart buttons 0, 1 and 5.
            EnableBackDartsByStyle()
        Else
            EnableBackDarts(False)
            UBDartBtns(0).Enabled = True
            UBDartBtns(1).Enabled = True
            UBDartBtns(5).Enabled = True
            ResetBackDartOption()
        End If
    End Sub

  ''' <summary>
  ''' Sets the train options from the upper style, then the lower style, then the lower waist; each
  ''' pass can override the one before. Example: UStyle Oversized enables the train styles without
  ''' button 1, but LStyle Paper Bag then switches all train styles off. Styles found in neither
  ''' list leave the train style group as it was.
  ''' </summary>
  Friend Sub EnableTrainsByStyle()
    Try
      'Disable all train length and hem styles until Style is selected
      TrainHemBtns(1).Enabled = False
      TrainHemBtns(2).Enabled = False
      TrainHemBtns(3).Enabled = False

      TrainWaistBtns(1).Enabled = False
      TrainWaistBtns(2).Enabled = False
      TrainWaistBtns(3).Enabled = False


      'Set up train style buttons based on Style selection
      Select Case udtStyleText.UStyle
        Case "Kimono Robe", "Chemise", "Bias Cut Slip", "Belted", "Slant Seam"
          AllFormSettings.EnableTrainStyles(False)
        Case "Oversized", "Caftan", "Peasant", "One Shoulder", "Inset Yoke", "Pleated", "Criss Cross", "Side Placket"
          AllFormSettings.EnableTrainStyles(True)
          TrainStyleBtns(1).Enabled = False
          ' Train style 1 is withheld; if it was selected, the record drops to 0, No Train, and
          ' that button is checked, since the code is also the TrainStyleBtns index.
          Select Case udtStyle.TrainStyle
            Case 1
              'train style 1 is not available for this Style. Change to No Train
              udtStyle.TrainStyle = 0
              udtStyleText.TrainStyle = "No Train"
              TrainStyleBtns(udtStyle.TrainStyle).Checked = True
          End Select
      End Select
      Select Case udtStyleText.LStyle
        Case "Paper Bag", "Sarong", "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl", "Hip Hugger", "Jeans"
          'Long Skirt bottom styles that are affected by train options
          AllFormSettings.EnableTrainStyles(False)
        Case "Box Pleats", "Inset Hem", "Circle", "Handkerchief", "Yoked", "Knife Pleats", "Slinky", "Asymmetrical", "Eight Panel", "Tiered", "Flounced", "Chevron", "Scarf Hem"
          AllFormSettings.EnableTrainStyles(True)
          TrainStyleBtns(1).Enabled = False
          Select Case udtStyle.TrainStyle
            Case 1
              'train style 1 is not available for this Style. Change to No Train
              udtStyle.TrainStyle = 0
              udtStyleText.TrainStyle = "No Train"
              TrainStyleBtns(udtStyle.TrainStyle).Checked = True
          End Select
      End Select
      'No Pleated Train End for Pleated Low waists
      Select Case udtStyle.LWaist
        ' LWaist 5 and 9 remove train style 1 whatever the style passes above allowed.
        Case 5, 9
          TrainStyleBtns(1).Enabled = False
          Select Case udtStyle.TrainStyle
            Case 1
              'must reset
              udtStyle.TrainStyle = 0
              udtStyleText.TrainStyle = "No Train"
              TrainStyleBtns(udtStyle.TrainStyle).Checked = True
          End Select
      End Select

    Catch ex As Exception
      ' Any exception is passed to GeneralError with this method's name instead of propagating to
      ' the caller.
      GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
    End Try
  End Sub

    ''' <summary>
    ''' The front and back combos are always switched together. Garment types other than 3, 8, 2, 4
    ''' and 7 leave both as they were.
    ''' </summary>
    Friend Sub EnableCenterExtensionByStyle()
        ' enables/disables the center front and back extension combos
        ' based on the user style choice

        Select Case giGarmentType
            Case 3, 8 'Skirts One & Two

                Select Case udtStyleText.LStyle
                    Case "Box Pleats", "Knife Pleats", "Circle", "Slinky", "Handkerchief", "Inset Hem",
                            "Tiered", "Paper Bag", "Flounced", "Asymmetrical", "Eight Panel", "Sarong", "Chevron",
                            "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped"

                        EnableCfExtension(False)
                        EnableCbExtension(False)

                    Case Else
                        EnableCfExtension(True)
                        EnableCbExtension(True)

                End Select

            Case 2, 4, 7 'GWs and Jackets & Active

                Select Case udtStyleText.UStyle
                    Case "Tie Front", "Dress Shirt", "Caftan", "Casual Shirt", "Oversized Shirt",
                            "Classic Vest", "Pinafore Vest", "Bolero Vest", "Peasant", "Crop Top",
                            "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3",
                            "Corset 4", "Corset 5", "Corset 6", "Box", "Yoked Swing", "Cape", "Cropped",
                            "Oversized", "Panel", "Blazer", "Jeans", "Bolero", "Shrug", "Hoodie", "Asymmetrical",
                            "Hooded Wrap", "Motorcycle", "Swing Cape", "Capelet", "Poncho", "Layered Cape",
                            "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Evening Cloak",
                            "Wench Cape", "Belted", "Bias Cut Slip", "Camisole", "Empire Sundress", "Empire Peasant",
                            "Chemise", "Kimono Robe"

                        EnableCfExtension(False)
                        EnableCbExtension(False)

                    Case Else
                        EnableCfExtension(True)
                        EnableCbExtension(True)

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Decides which pleat checkboxes stay available. Each rule either enables a box, or disables
    ''' it while also unchecking it and clearing the matching udtStyle flag, so a disabled pleat
    ''' never stays in the record. Rules run in a fixed order and later rules win: closures,
    ''' necklines, darts, collar, garment type, train, sweep, shape and style lists, then a final
    ''' re-enable for garment type 4.
    ''' </summary>
    Friend Sub EnablePleatsByStyle()

        Try

            'Front Closures with pleats
            Select Case udtStyle.UClosure
                ' Only the listed closure codes touch the front pleats; any other code leaves them
                ' as the previous call set them.
                Case 0, 5
                    chkCfBoxPleat.Enabled = True
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

                Case 3
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = True

                Case 1, 2, 7, 8, 14
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

            End Select


            'Back Closures with pleats
            Select Case udtStyle.BClosure
                ' Back closure 0 allows the back box pleat, 1 allows the back kick pleat, and 2 to
                ' 4 allow neither.
                Case 0
                    chkCbBoxPleat.Enabled = True
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False

                Case 1
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkBKickPleat.Enabled = True

                Case 2, 3, 4
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False

            End Select


            ' Necklines in the first list block only the front box pleat; those in the second list
            ' block the front kick pleat as well.
            Select Case udtStyle.FNeckline
                Case 2, 3, 5, 7, 9, 10, 11, 12, 15, 16, 17, 18,
                     24, 25, 26, 27, 28, 34

                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False

                Case 8, 13, 14, 20, 21, 29, 30
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

            End Select

            ' Back necklines follow the same pattern for the back box and kick pleats.
            Select Case udtStyle.BNeckline
                Case 2, 3, 5, 7, 14
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False

                Case 8, 9
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False

                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False

            End Select

            ' Gathered front or back darts block the box pleat on that side only.
            Select Case udtStyle.FDarts
                Case 7 'Gathered
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
            End Select

            Select Case udtStyle.BDarts
                Case 4 'Gathered
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select

            'Remove the front box pleat if applicable
            Select Case udtStyle.CollarStyle
                ' These collars remove the front kick pleat as well.
                Case 11, 33, 42
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

            End Select

            'treat as if there is no closure
            Select Case giGarmentType
                ' Garment types 2 and 5 never keep kick pleats, even where a closure above enabled
                ' them.
                Case 2, 5
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False

            End Select

            'remove hem pleats if train
            If udtStyle.TrainStyle = 1 Then
                ' Only TrainStyle 1 counts here; other train codes keep the back pleats.
                chkCbBoxPleat.Enabled = False
                chkCbBoxPleat.Checked = False
                udtStyle.CbBoxPleat = False
                chkBKickPleat.Enabled = False
                chkBKickPleat.Checked = False
                udtStyle.BKickPleat = False
            End If

            ' Sweep 2 or 3 blocks the side box pleat, whose record flag is SsBoxPleat. The style
            ' list below can enable the checkbox again when HemShape is 1, so for the side pleat
            ' only the length check after that list is final.
            Select Case udtStyle.HemlineSweep
                Case 2, 3
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
            End Select

            ' Hem shape 8 blocks the back box pleat.
            Select Case udtStyle.HemShape
                Case 8
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select

            'SIDE AND BACK PLEATS
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Jumper", "Raglan", "Dolman", "Kimono", "Tee Shirt", "Tank",
                    "Sundress", "Halter", "Twist", "Inset Yoke", "Criss Cross", "Yoked", "Peasant", "Strapless",
                    "One Shoulder", "Strapped", "Off Shoulder", "Scarf Wrap", "Bolero", "Bolero Vest", "Classic Vest",
                     "Pinafore Vest"
                    ' The listed styles enable the side box pleat only with hem shape 1; for any
                    ' other shape the checkbox keeps its earlier state. Unlisted styles always
                    ' lose it.
                    If udtStyle.HemShape = 1 Then chkSfBoxPleat.Enabled = True

                Case Else
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False

            End Select

            'Remove side pleat for dresses with a low hip
            If udtSetting.FinLength <= udtSetting.HipDepth Then
                ' A finished length at or below the hip depth removes the side pleat. Example:
                ' FinLength 20 with HipDepth 22 disables it, while 24 with 22 keeps the earlier
                ' result.
                chkSfBoxPleat.Enabled = False
                chkSfBoxPleat.Checked = False
                udtStyle.SsBoxPleat = False
            End If

            ' This list and the next three strip the back box, front box, front kick and back kick
            ' pleats for the styles named. The lists differ slightly, so each pleat is checked
            ' against its own list.
            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Empire Sundress", "Empire Peasant", "Chemise",
                        "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted"
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                Case Else
            End Select

            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Empire Sundress", "Empire Peasant", "Chemise",
                    "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans", "Wrap Dress",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted", "Pleated",
                            "Inset Yoke", "Dress Shirt"
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                Case Else
            End Select

            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Chemise",
                    "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans", "Wrap Dress",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted", "Pleated",
                            "Inset Yoke", "Dress Shirt", "Wrap"
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                Case Else
            End Select

            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Chemise",
                    "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans", "Wrap Dress",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted", "Pleated",
                            "Inset Yoke", "Dress Shirt", "Wrap"
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
                Case Else
            End Select

            ' Runs last, so for garment type 4 with these styles the back kick pleat is enabled
            ' again even when a closure, neckline, train or style rule above disabled it. Only
            ' Enabled is set; the checked state and the record flag are not restored.
            If giGarmentType = 4 Then
                Select Case udtStyleText.UStyle
                    Case "Classic", "Box", "Blazer", "Weskit", "Panel",
                             "Scarf Wrap", "Peplum", "Dolman", "Kimono", "Raglan", "Side Placket", "Cape",
                             "Trench Coat"
                        chkBKickPleat.Enabled = True
                End Select
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The dress skirt version of the pleat rules, driven by the numeric LStyle code rather than
    ''' the style text. Closure rules come first, with a TrainStyle of 1 blocking both back pleats
    ''' inside the back closure rule; the LStyle lists then remove pleats, and BClosure 4 finally
    ''' removes both back pleats.
    ''' </summary>
    Friend Sub EnableDressSkirtPleatsByStyle()
        Dim blnDraw As Boolean = False

        Try
            ' UClosure codes other than 0, 5 and 3 leave the front pleats unchanged.
            Select Case udtStyle.UClosure
                Case 0, 5
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                    chkCfBoxPleat.Enabled = True
                Case 3
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = True
            End Select

            ' BClosure 0 allows the back box pleat unless TrainStyle is 1, and BClosure 1 or 2
            ' allows the back kick pleat under the same train condition. Codes 3 and 4 are not
            ' handled here, so the back boxes keep their state until the BClosure 4 rule below.
            Select Case udtStyle.BClosure
                Case 0
                    If udtStyle.TrainStyle = 1 Then
                        chkCbBoxPleat.Enabled = False
                        chkCbBoxPleat.Checked = False
                        udtStyle.CbBoxPleat = False
                    Else
                        chkCbBoxPleat.Enabled = True
                    End If
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False

                Case 1, 2
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    If udtStyle.TrainStyle = 1 Then
                        chkBKickPleat.Enabled = False
                        chkBKickPleat.Checked = False
                        udtStyle.BKickPleat = False
                    Else
                        chkBKickPleat.Enabled = True
                    End If

            End Select

            ' This list removes only the side box pleat and enables it for every other code,
            ' including codes that the next list removes. Example: LStyle 3 enables the side pleat
            ' here, and the next select then clears it.
            Select Case udtStyle.LStyle
                Case 4, 9, 10, 14, 18, 19
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False

                Case Else
                    chkSfBoxPleat.Enabled = True
            End Select

            ' These codes remove all five pleats, whatever the closure rules above allowed.
            Select Case udtStyle.LStyle
                Case 3, 4, 7, 8, 10, 11, 12, 13, 15, 16, 17, 19
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
            End Select

            ' Runs after the LStyle rules, so BClosure 4 always ends with neither back pleat.
            Select Case udtStyle.BClosure
                Case 4
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
