' Enables or disables the option buttons and combo boxes held in modControlArrays for toddler
' garment styles, and moves the current selection back to an allowed value when it is no longer
' valid. Each choice lives in two places: a numeric code in modStructures.udtStyle and a label in
' udtStyleText. A reset usually writes both and then checks the button whose index is the new
' code. The flags gbToddlerStyleChanged and gbLoadStyle decide most resets, so a style being
' loaded mostly keeps its saved choices. Several routines chain: sleeve settings drive the cuffs,
' the neckline routine rebuilds neck depths, and collar-by-neckline reuses the collar routine.
Imports DevExpress.XtraEditors
Module modEnableToddlerFormSettings
    ''' <summary>
    ''' Sets the pant leg style buttons for toddler styles and forces the leg code into the range
    ''' those styles allow.
    ''' </summary>
    Friend Sub EnableToddlerPantsLegStyle(bEnabled As Boolean)

        ' Buttons 1 to 5 all follow bEnabled here, and no later step turns any of them back on, so
        ' for the forced styles below they keep this state while code 4 is checked.
        modControlArrays.PantLegStyleBtns(1).Enabled = bEnabled
        modControlArrays.PantLegStyleBtns(2).Enabled = bEnabled
        modControlArrays.PantLegStyleBtns(4).Enabled = bEnabled
        modControlArrays.PantLegStyleBtns(3).Enabled = bEnabled
        modControlArrays.PantLegStyleBtns(5).Enabled = bEnabled

        'Flare can not be selected
        modControlArrays.cmbPantFlare.Enabled = False

        'If style is Sweat Pants, Panel Pants, Playsuit, Overalls or Sleeper then Straight Style only
        Select Case modStructures.udtStyleText.UStyle
            ' These styles always get leg code 4, even while loading. Exit Sub skips the two rules
            ' below, so a forced Straight leg is never turned into Slim Cut.
            Case "Sweat Pants", "Panel Pants", "Playsuit", "Overalls", "Sleeper"
                modStructures.udtStyle.PantLegStyle = 4
                modStructures.udtStyleText.PantLegStyle = "Straight"
                modControlArrays.PantLegStyleBtns(modStructures.udtStyle.PantLegStyle).Checked = True
                Exit Sub
        End Select

        ' Resets only when the buttons are being disabled after a style change and no style is
        ' loading. For example, with bEnabled False, a changed style and no load, any leg code
        ' becomes 1. A saved style that is loading keeps its leg code at this step.
        If Not bEnabled And modGlobals.gbToddlerStyleChanged And modGlobals.gbLoadStyle = False Then
            modStructures.udtStyle.PantLegStyle = 1
            modStructures.udtStyleText.PantLegStyle = "Slim Cut"
            modControlArrays.PantLegStyleBtns(modStructures.udtStyle.PantLegStyle).Checked = True
        End If

        ' Runs on every call, including loads, so a saved leg code of 2 or 5 always ends up as 1.
        Select Case modStructures.udtStyle.PantLegStyle
            Case 2, 5  'If Classic Leg, Tapered Leg or Flare Leg then change to Slim Cut Leg 
                modStructures.udtStyle.PantLegStyle = 1
                modStructures.udtStyleText.PantLegStyle = "Slim Cut"
                modControlArrays.PantLegStyleBtns(modStructures.udtStyle.PantLegStyle).Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets the eight dress and skirt style buttons, then lets the garment style turn some of them
    ''' back on and narrow the selected LStyle code.
    ''' </summary>
    Friend Sub EnableToddlerDressSkirts(bEnabled As Boolean)

        modControlArrays.DressSkirtBtns(1).Enabled = bEnabled
        modControlArrays.DressSkirtBtns(2).Enabled = bEnabled
        modControlArrays.DressSkirtBtns(3).Enabled = bEnabled
        modControlArrays.DressSkirtBtns(4).Enabled = bEnabled
        modControlArrays.DressSkirtBtns(5).Enabled = bEnabled
        modControlArrays.DressSkirtBtns(6).Enabled = bEnabled
        modControlArrays.DressSkirtBtns(7).Enabled = bEnabled
        modControlArrays.DressSkirtBtns(8).Enabled = bEnabled
        ' The pass above gives all eight buttons the value of bEnabled. The cases below re-enable
        ' some of them whatever bEnabled is, so a Yoked Dress still offers buttons 1 and 6 when
        ' bEnabled is False.
        Select Case modStructures.udtStyleText.UStyle
            Case "Yoked Dress"
                modControlArrays.DressSkirtBtns(1).Enabled = True
                modControlArrays.DressSkirtBtns(6).Enabled = True
                'Switch if selected
                If Not bEnabled And modGlobals.gbToddlerStyleChanged And modGlobals.gbLoadStyle = False Then
                    ' Codes 1 and 6 are kept; any other listed code falls back to 1. For example,
                    ' LStyle 4 becomes 1 "Straight". Codes outside 1 to 8 are left as they are.
                    Select Case modStructures.udtStyle.LStyle
                        Case 2, 3, 4, 5, 7, 8
                            modStructures.udtStyle.LStyle = 1
                            modStructures.udtStyleText.LStyle = "Straight"
                            modControlArrays.DressSkirtBtns(modStructures.udtStyle.LStyle).Checked = True
                    End Select
                End If
            ' These three dresses keep buttons 1, 2, 4, 6 and 7 usable whatever bEnabled is.
            Case "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                modControlArrays.DressSkirtBtns(1).Enabled = True
                modControlArrays.DressSkirtBtns(2).Enabled = True
                modControlArrays.DressSkirtBtns(4).Enabled = True
                modControlArrays.DressSkirtBtns(6).Enabled = True
                modControlArrays.DressSkirtBtns(7).Enabled = True
                'Switch if selected
                If Not bEnabled And modGlobals.gbToddlerStyleChanged And Not modGlobals.gbLoadStyle Then
                    ' Only codes 3, 5 and 8 are moved here; codes 2, 4, 6 and 7 are kept because
                    ' their buttons remain enabled.
                    Select Case modStructures.udtStyle.LStyle
                        Case 3, 5, 8
                            modStructures.udtStyle.LStyle = 1
                            modStructures.udtStyleText.LStyle = "Straight"
                            modControlArrays.DressSkirtBtns(modStructures.udtStyle.LStyle).Checked = True
                    End Select
                End If
            ' No button is re-enabled for Skirt, so when bEnabled is False all eight buttons end
            ' disabled while button 1 is checked.
            Case "Skirt"
                'All skirts must be Straight Style
                'Switch if selected
                If Not bEnabled And modGlobals.gbToddlerStyleChanged And Not modGlobals.gbLoadStyle Then
                    ' Sets code 1 without looking at the previous code.
                    modStructures.udtStyle.LStyle = 1
                    modStructures.udtStyleText.LStyle = "Straight"
                    modControlArrays.DressSkirtBtns(modStructures.udtStyle.LStyle).Checked = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Sets the two hemline sweep buttons and ties the flare combo to the current sweep.
    ''' </summary>
    Friend Sub EnableToddlerHemlineSweep(bEnabled As Boolean)
        Try

            modControlArrays.HemSweepBtns(1).Enabled = bEnabled

            modControlArrays.HemSweepBtns(2).Enabled = bEnabled
            ' This reset does not check gbLoadStyle, so any disable after a style change replaces
            ' the sweep with Straight, even while a style is loading.
            If Not bEnabled And modGlobals.gbToddlerStyleChanged = True Then  'Reset to Straight Style
                modStructures.udtStyle.HemlineSweep = 1
                modStructures.udtStyleText.HemlineSweep = "Straight"
                modControlArrays.HemSweepBtns(modStructures.udtStyle.HemlineSweep).Checked = True
                modControlArrays.cmbFlare.Enabled = False
            End If
            ' Checked after the reset, so a reset sweep leaves cmbFlare off. When the sweep is not
            ' 2 and no reset ran, this method leaves cmbFlare's enabled state as it was.
            If modStructures.udtStyle.HemlineSweep = 2 Then  'Enable cmbFlare
                modControlArrays.cmbFlare.Enabled = True
            End If
        Catch ex As Exception
            ' Takes the running method's name from reflection and passes it to GeneralError along
            ' with the exception.
            Dim Sname As String
            Sname = System.Reflection.MethodInfo.GetCurrentMethod.Name
            '  Display error
            GeneralError(Sname, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the three skirt yoke buttons and returns the yoke to code 1 when the buttons are
    ''' disabled after a style change and no style is loading.
    ''' </summary>
    Friend Sub EnableToddlerSkirtYokeStyles(bEnabled As Boolean)
        Try


            modControlArrays.SkirtYokeBtns(1).Enabled = bEnabled
            modControlArrays.SkirtYokeBtns(2).Enabled = bEnabled

            modControlArrays.SkirtYokeBtns(3).Enabled = bEnabled
            If gbLoadStyle = False And gbToddlerStyleChanged = True And bEnabled = False Then
                'Reset to Gathered
                modStructures.udtStyle.LYoke = 1
                modStructures.udtStyleText.LYoke = "Gathered"
                modControlArrays.SkirtYokeBtns(modStructures.udtStyle.LYoke).Checked = True
            End If
        Catch ex As Exception
            Dim Sname As String
            ' Failures here go to GeneralErrorNoDialog, whereas the sweep and neck-depth routines
            ' use GeneralError.
            Sname = System.Reflection.MethodInfo.GetCurrentMethod.Name
            '  Display error
            GeneralErrorNoDialog(Sname, ex)
        End Try
    End Sub

    ''' <summary>
    ''' These are the same two ruffle combos that EnableToddlerHemTreatment sets, so whichever of
    ''' the two runs last decides their state.
    ''' </summary>
    Friend Sub EnableToddlerSkirtStyleSettings(bEnabled As Boolean)

        modControlArrays.cmbRuffleWidth.Enabled = bEnabled
        modControlArrays.cmbRuffleGathers.Enabled = bEnabled


    End Sub

    ''' <summary>
    ''' Sets four waistline buttons, applies the elastic default and the rule that follows from it,
    ''' and lets a Skort override the waist.
    ''' </summary>
    Friend Sub EnableToddlerWaistlines(bEnabled As Boolean)

        modControlArrays.WaistBtns(1).Enabled = bEnabled  'Waist Band
        modControlArrays.WaistBtns(3).Enabled = bEnabled  'Contoured
        modControlArrays.WaistBtns(10).Enabled = bEnabled  'Elastic Casing
        modControlArrays.WaistBtns(12).Enabled = bEnabled  'Full Stretch Casing
        ' This reset does not look at gbToddlerStyleChanged, so any disable outside a load sets
        ' waist code 3.
        If gbLoadStyle = False And bEnabled = False Then  'Reset to Elastic
            modStructures.udtStyle.LWaist = 3
            modStructures.udtStyleText.LWaistline = "Full Elastic"
            modControlArrays.WaistBtns(modStructures.udtStyle.LWaist).Checked = True
        End If
        ' Also applies to a saved waist code of 3 during a load: the waist fit is forced to code 3
        ' "Unfitted".
        If modStructures.udtStyle.LWaist = 3 Then 'Set Waist Fit to Unfitted if Elastic is selected
            modStructures.udtStyle.WaistFit = 3
            modStructures.udtStyleText.WaistFit = "Unfitted"
        End If

        'Skort requires waistband
        If modStructures.udtStyleText.UStyle = "Skort" Then
            ' Runs after the waist-fit rule. A Skort whose waist was 3 therefore becomes waist 1
            ' but keeps WaistFit 3 "Unfitted".
            modStructures.udtStyle.LWaist = 1
            modStructures.udtStyleText.LWaistline = "Waistband"
            modControlArrays.WaistBtns(modStructures.udtStyle.LWaist).Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Only enables or disables the pant length and crotch ease combos; no selection is changed.
    ''' </summary>
    Friend Sub EnableToddlerPantsStyleSettings(bEnabled As Boolean)

        modControlArrays.cmbPantLength.Enabled = bEnabled
        modControlArrays.cmbCrotchEase.Enabled = bEnabled

    End Sub

    ''' <summary>
    ''' Sets the front neckline buttons and neck combos, settles the neckline code, and then
    ''' rebuilds the front depth list for it.
    ''' </summary>
    Friend Sub EnableToddlerFrontNecklines(bEnabled As Boolean)
        modControlArrays.FNeckBtns(1).Enabled = bEnabled  'Jewel
        modControlArrays.FNeckBtns(2).Enabled = bEnabled  'Scooped
        modControlArrays.FNeckBtns(3).Enabled = bEnabled  'Square
        modControlArrays.FNeckBtns(5).Enabled = bEnabled  'U Shape
        modControlArrays.FNeckBtns(6).Enabled = bEnabled  'V Shape
        modControlArrays.FNeckBtns(11).Enabled = bEnabled  'Queen Anne

        modControlArrays.cmbFNeckDepth.Enabled = bEnabled
        modControlArrays.cmbBNeckDepth.Enabled = bEnabled
        modControlArrays.cmbNeckWidth.Enabled = bEnabled
        modControlArrays.cmbNeckPoint.Enabled = bEnabled

        ' This step is not gated by bEnabled or gbLoadStyle, so any style change resets the
        ' neckline to Jewel, even during a load.
        If gbToddlerStyleChanged Then   'Set to jewel
            modStructures.udtStyle.FNeckline = 1
            modStructures.udtStyleText.FNeckline = "Jewel"
            modControlArrays.FNeckBtns(modStructures.udtStyle.FNeckline).Checked = True
        End If

        ' Applies even when bEnabled is True: Empire Waist Dress and Leotard never offer code 11,
        ' and a selected 11 falls back to 1.
        Select Case modStructures.udtStyleText.UStyle
            Case "Empire Waist Dress", "Leotard"
                modControlArrays.FNeckBtns(11).Enabled = False  'Queen Anne not allowed
                If modStructures.udtStyle.FNeckline = 11 Then
                    modStructures.udtStyle.FNeckline = 1
                    modStructures.udtStyleText.FNeckline = "Jewel"
                    modControlArrays.FNeckBtns(modStructures.udtStyle.FNeckline).Checked = True
                End If
        End Select
        ' Only when disabling outside a load, so a loaded style keeps its overridden neck width
        ' and neck point.
        If Not gbLoadStyle And Not bEnabled Then
            ResetFrontNecklineOption()  'Reset front neck width and neck point if these have been overridden
        End If
        ' Called last so that the depth list and default depth match the final neckline code
        ' chosen above.
        ChangeToddlerFrontNeckDepth()   'Set default depths
    End Sub

    ''' <summary>
    ''' Sets the closure buttons, clears closures on a style change, and then applies style,
    ''' waistband and collar rules in order. Later rules override earlier ones.
    ''' </summary>
    Friend Sub EnableToddlerClosures(bEnabled As Boolean)

        ' Baseline pass from bEnabled; the cases below turn single buttons on or off whatever
        ' bEnabled is.
        modControlArrays.UClosureBtns(0).Enabled = bEnabled 'Upper No Closure
        modControlArrays.UClosureBtns(1).Enabled = bEnabled ' Upper Front Button
        modControlArrays.UClosureBtns(3).Enabled = bEnabled ' Upper Front Zipper
        modControlArrays.UClosureBtns(6).Enabled = bEnabled ' Upper Back Button
        modControlArrays.UClosureBtns(4).Enabled = bEnabled ' Upper Back Zipper

        ' Clears the upper, lower and back closure codes together. Only the upper button is
        ' checked, because the lower and back choices are changed only in the style state.
        If gbToddlerStyleChanged And gbLoadStyle = False Then  'Reset to No closure if this style changes
            'All option require no closure to allow style to change 
            modStructures.udtStyle.UClosure = 0
            modStructures.udtStyleText.UClosure = "No Closure"
            modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
            modStructures.udtStyle.LClosure = 0
            modStructures.udtStyleText.LClosure = "No Closure"
            modStructures.udtStyle.BClosure = 0
            modStructures.udtStyleText.BClosure = "No Closure"
        End If

        Select Case modStructures.udtStyleText.UStyle
            ' Overalls keep buttons 0, 1 and 3 usable whatever bEnabled is.
            Case "Overalls"
                modControlArrays.UClosureBtns(0).Enabled = True
                modControlArrays.UClosureBtns(1).Enabled = True
                modControlArrays.UClosureBtns(3).Enabled = True
                ' Back closures 6 and 4 move to front button 1; codes 0 and 3 are kept.
                Select Case modStructures.udtStyle.UClosure
                    Case 6, 4
                        modStructures.udtStyle.UClosure = 1
                        modStructures.udtStyleText.UClosure = "Front Button"
                        modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                End Select
                modStructures.udtStyle.BClosure = 0
                modStructures.udtStyleText.BClosure = "No Closure"

            ' Button 0 is not re-enabled here, and code 0 is moved along with 6 and 4, so these
            ' styles always end with a front closure.
            Case "Vest", "Jumpsuit", "Sleeper", "Playsuit"
                'Front Button and Front Zipper for Jumpskit
                modControlArrays.UClosureBtns(1).Enabled = True
                modControlArrays.UClosureBtns(3).Enabled = True

                Select Case modStructures.udtStyle.UClosure
                    Case 0, 6, 4
                        modStructures.udtStyle.UClosure = 1
                        modStructures.udtStyleText.UClosure = "Front Button"
                        modControlArrays.UClosureBtns(1).Checked = True
                End Select
                modStructures.udtStyle.BClosure = 0
                modStructures.udtStyleText.BClosure = "No Closure"

            ' Dress Shirt is always set to front button 1 with no back closure, whatever the flags
            ' are.
            Case "Dress Shirt"
                modStructures.udtStyle.UClosure = 1
                modStructures.udtStyleText.UClosure = "Front Button"
                modControlArrays.UClosureBtns(1).Checked = True
                modStructures.udtStyle.BClosure = 0
                modStructures.udtStyleText.BClosure = "No Closure"

            Case "Leotard"
                ' For leg style 5 the codes are set to upper 3 and back 1 without checking a
                ' button. Other leg styles get buttons 0, 3 and 4 back and lose front button 1 and
                ' back button 6 as choices.
                Select Case modStructures.udtStyle.LeotardLegStyle
                    Case 5   'G-String
                        modControlArrays.UClosureBtns(0).Enabled = False
                        modControlArrays.UClosureBtns(3).Enabled = False
                        modControlArrays.UClosureBtns(4).Enabled = False
                        modStructures.udtStyle.UClosure = 3   ' Front Zipper
                        modStructures.udtStyleText.UClosure = "Front Zipper"
                        modStructures.udtStyle.BClosure = 1   'Back Zipper
                        modStructures.udtStyleText.BClosure = "Back Zipper"
                    Case Else
                        modControlArrays.UClosureBtns(0).Enabled = True
                        modControlArrays.UClosureBtns(3).Enabled = True
                        modControlArrays.UClosureBtns(4).Enabled = True
                        ' Codes 1 and 6 fall back to 0, and the back closure is cleared with them.
                        Select Case modStructures.udtStyle.UClosure
                            Case 1, 6
                                'Default to No closures
                                modStructures.udtStyle.UClosure = 0
                                modStructures.udtStyleText.UClosure = "No Closure"
                                modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                                modStructures.udtStyle.BClosure = 0
                                modStructures.udtStyleText.BClosure = "No Closure"
                        End Select
                End Select
            ' Skirts never offer front button 1 or back button 6. A selected 1 or 6 is cleared
            ' first, and the skirt-style rule below may then change the result.
            Case "Skirt"
                modControlArrays.UClosureBtns(1).Enabled = False
                modControlArrays.UClosureBtns(6).Enabled = False
                Select Case modStructures.udtStyle.UClosure
                    Case 1, 6
                        'Default to No closures
                        modStructures.udtStyle.UClosure = 0
                        modStructures.udtStyleText.UClosure = "No Closure"
                        modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                        modStructures.udtStyle.BClosure = 0
                        modStructures.udtStyleText.BClosure = "No Closure"
                End Select

                ' Runs after the 1/6 reset, so results chain. For example, a Circle skirt with
                ' code 6 goes to 0 above and then to 4 "Back Zipper" here, because 0 is no longer
                ' allowed.
                Select Case modStructures.udtStyleText.LStyle
                    Case "Circle", "Handkerchief"
                        modControlArrays.UClosureBtns(0).Enabled = False
                        Select Case modStructures.udtStyle.UClosure
                            Case 0
                                modStructures.udtStyle.UClosure = 4
                                modStructures.udtStyleText.UClosure = "Back Zipper"
                                modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                        End Select
                    Case "Tiered", "Flounced"
                        modControlArrays.UClosureBtns(0).Enabled = False
                        modControlArrays.UClosureBtns(1).Enabled = False
                        modControlArrays.UClosureBtns(3).Enabled = False
                        modControlArrays.UClosureBtns(6).Enabled = False
                        modControlArrays.UClosureBtns(4).Enabled = False
                        ' Every closure button is disabled for these skirts, so the closure is
                        ' chosen only from the waist code: waist 3 or 10 gives no closure, and any
                        ' other waist gives back zipper 4.
                        Select Case modStructures.udtStyle.LWaist
                            Case 3, 10
                                modStructures.udtStyle.UClosure = 0
                                modStructures.udtStyleText.UClosure = "No Closure"
                                modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                                modStructures.udtStyle.BClosure = 0
                                modStructures.udtStyleText.BClosure = "No Closure"

                            Case Else
                                modStructures.udtStyle.UClosure = 4
                                modStructures.udtStyleText.UClosure = "Back Zipper"
                                modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                        End Select
                End Select
        End Select

        'Non-Tailored Style options that require Front Zipper closure if the style has a waistband
        Select Case modStructures.udtStyleText.UStyle
            ' Runs after the style cases. For these styles a waist code of 1 always ends at front
            ' zipper 3, with buttons 3 and 4 enabled.
            Case "Classic Pants", "Culottes", "Jeans"
                If modStructures.udtStyle.LWaist = 1 Then
                    modControlArrays.UClosureBtns(3).Enabled = True
                    modControlArrays.UClosureBtns(4).Enabled = True
                    modStructures.udtStyle.UClosure = 3
                    modStructures.udtStyleText.UClosure = "Front Zipper"
                    modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                End If
        End Select

        'No back closure if collar style zip-in collar used
        Select Case modStructures.udtStyle.CollarStyle
            ' Runs last, so it can undo earlier choices. For example, a Tiered skirt on waist 1 is
            ' given back zipper 4 above and then reset to 0 here, with button 0 checked even if it
            ' was disabled.
            Case 19  'Zip-in collar
                modControlArrays.UClosureBtns(6).Enabled = False   'Back Button
                modControlArrays.UClosureBtns(4).Enabled = False  'Back Zipper
                Select Case modStructures.udtStyle.UClosure
                    Case 4, 6
                        modStructures.udtStyle.UClosure = 0
                        modStructures.udtStyleText.UClosure = "No Closure"
                        modStructures.udtStyle.BClosure = 0
                        modStructures.udtStyleText.BClosure = "No Closure"
                        modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Sets the hem treatment buttons and ruffle combos, and moves the hem code to 0 wherever the
    ''' style rules do not allow the current one.
    ''' </summary>
    Friend Sub EnableToddlerHemTreatment(bEnabled As Boolean)


        'Disable hem treatments that are not allowed
        modControlArrays.HemBtns(0).Enabled = bEnabled  'No Hem
        ' Buttons 0 to 12 are indexed by hem code, so the reset below that checks button 0 relies
        ' on code 0 having a button.
        modControlArrays.HemBtns(1).Enabled = bEnabled  'Flat
        modControlArrays.HemBtns(2).Enabled = bEnabled  'Rolled with Straight Sweep
        modControlArrays.HemBtns(8).Enabled = bEnabled  'Ruffle
        modControlArrays.HemBtns(12).Enabled = bEnabled  'Lace to match Ruffle

        Select Case modStructures.udtStyleText.UStyle
            Case "Classic Pants", "Jeans", "Panel Pants", "Sweat Pants", "Playsuit", "Sleeper", "Bib Top"
                ' Code 4 is the Straight leg that EnableToddlerPantsLegStyle forces. Any other leg
                ' code resets the hem to 0 on every call, loads included.
                If modStructures.udtStyle.PantLegStyle <> 4 Then 'Only straight leg pants can have a ruffle or lace
                    modControlArrays.HemBtns(12).Enabled = False  'Lace to match Ruffle
                    modStructures.udtStyle.HemlineTreatment = 0
                    modStructures.udtStyleText.HemlineTreatment = "None"
                    modControlArrays.HemBtns(modStructures.udtStyle.HemlineTreatment).Checked = True
                Else
                    ' A straight leg gets the lace button back with the same state as the other
                    ' buttons.
                    modControlArrays.HemBtns(12).Enabled = bEnabled  'Lace to match Ruffle
                End If
            Case "Culottes"
                modControlArrays.HemBtns(12).Enabled = False  'Lace to match Ruffle
                modControlArrays.HemBtns(8).Enabled = False  'Ruffle Available
                modControlArrays.HemBtns(2).Enabled = False  'Rolled with Straight Sweep
                ' Codes 2, 8 and 12 are the ones whose buttons are disabled just above, so only
                ' those move to 0.
                Select Case modStructures.udtStyle.HemlineTreatment
                    Case 2, 8, 12  'Change to flat
                        modStructures.udtStyle.HemlineTreatment = 0
                        modStructures.udtStyleText.HemlineTreatment = "None"
                        modControlArrays.HemBtns(modStructures.udtStyle.HemlineTreatment).Checked = True
                End Select
            Case "Skirt"
                modControlArrays.HemBtns(12).Enabled = False  'Lace to match Ruffle
                modControlArrays.HemBtns(8).Enabled = False  'Ruffle Available
                ' Only code 10 is moved for skirts; rolled hem 2 stays allowed.
                If modStructures.udtStyle.HemlineTreatment = 10 Then
                    modStructures.udtStyle.HemlineTreatment = 0
                    modStructures.udtStyleText.HemlineTreatment = "None"
                    modControlArrays.HemBtns(modStructures.udtStyle.HemlineTreatment).Checked = True
                End If
            ' Every other toddler style is reset to code 0 on each call, whatever bEnabled and the
            ' load flag are.
            Case Else
                modControlArrays.HemBtns(12).Enabled = False  'Lace to match Ruffle 
                'Change to flat hem treatment for all other toddler styles
                modStructures.udtStyle.HemlineTreatment = 0
                modStructures.udtStyleText.HemlineTreatment = "None"
                modControlArrays.HemBtns(modStructures.udtStyle.HemlineTreatment).Checked = True
        End Select

        ' The same combos that EnableToddlerSkirtStyleSettings sets; the later call decides their
        ' final state.
        modControlArrays.cmbRuffleWidth.Enabled = bEnabled
        modControlArrays.cmbRuffleGathers.Enabled = bEnabled
        ' Final reset for disabling after a style change outside a load; for the Case Else styles
        ' it only repeats code 0.
        If Not bEnabled And modGlobals.gbToddlerStyleChanged And Not modGlobals.gbLoadStyle Then
            modStructures.udtStyle.HemlineTreatment = 0
            modStructures.udtStyleText.HemlineTreatment = "None"
            modControlArrays.HemBtns(modStructures.udtStyle.HemlineTreatment).Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the sleeve hem circumference list for unfitted (1) or fitted (2) hems, in
    ''' centimetres or inches, and shows the stored setting. Any other iHem leaves the list empty.
    ''' </summary>
    Friend Sub ChangeToddlerSleeveHem(iHem As Integer)

        Dim iHemCir As Double = 0
        'Clear Current cmbSleeveHemCir Items 
        modControlArrays.cmbSleeveHemCir.Properties.Items.Clear()
        ' The list was cleared before this point, so a value other than 1 or 2 leaves no entries,
        ' and the text is not updated.
        Select Case iHem
            Case 1  'Unfitted Hem
                Select Case modStructures.udtGlobal.iUnits
                    ' Metric list from 5 up to Bicep + 4 in steps of 0.5. For example, Bicep 20
                    ' gives 5, 5.5, and so on up to 24, which is 39 entries.
                    Case 0
                        'Set minimum ease to 5 cm
                        For iHemCir = 5 To modStructures.udtMeas.Bicep + 4 Step 0.5
                            modControlArrays.cmbSleeveHemCir.Properties.Items.Add(iHemCir)
                        Next
                        ' In the unfitted case the stored hem is shown as it is, with no clamp
                        ' against the bicep.
                        modControlArrays.cmbSleeveHemCir.Text = modStructures.udtSetting.SleeveHemCir
                    ' Whole numbers from 10 up to CInt((Bicep + 4) * dUnits). If that bound rounds
                    ' below 10, the list stays empty. CInt rounds halves to the nearest even
                    ' number.
                    Case 1
                        'In inches
                        For iHemCir = 10 To CInt((modStructures.udtMeas.Bicep + 4) * modStructures.udtGlobal.dUnits)
                            modControlArrays.cmbSleeveHemCir.Properties.Items.Add(iHemCir)
                        Next
                        modControlArrays.cmbSleeveHemCir.Text = CInt(modStructures.udtSetting.SleeveHemCir * modStructures.udtGlobal.dUnits).ToString
                End Select

            Case 2  'Fitted Hem
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' Fitted hems cannot be smaller than the bicep. For example, Bicep 18
                        ' gives 18, 18.5, and so on up to 22, which is 9 entries.
                        For iHemCir = modStructures.udtMeas.Bicep To modStructures.udtMeas.Bicep + 4 Step 0.5
                            modControlArrays.cmbSleeveHemCir.Properties.Items.Add(iHemCir)
                        Next
                        ' Changes the stored setting, not just the display. For example, a hem of
                        ' 16 with Bicep 18 is saved as 18.
                        If modStructures.udtSetting.SleeveHemCir < modStructures.udtMeas.Bicep Then
                            modStructures.udtSetting.SleeveHemCir = modStructures.udtMeas.Bicep
                        End If
                        modControlArrays.cmbSleeveHemCir.Text = modStructures.udtSetting.SleeveHemCir.ToString
                    ' Both the bounds and the clamp are computed in stored units from Bicep; only
                    ' the list entries and the shown text are converted with dUnits.
                    Case 1
                        'In Inches
                        'To change units from Inches to CM == cm  * MtoIN
                        ' To change from CM to IN == in * INtoM

                        For iHemCir = CInt(modStructures.udtMeas.Bicep * modStructures.udtGlobal.dUnits) To CInt((modStructures.udtMeas.Bicep + 4) * modStructures.udtGlobal.dUnits)
                            modControlArrays.cmbSleeveHemCir.Properties.Items.Add(iHemCir)
                        Next
                        If modStructures.udtSetting.SleeveHemCir < modStructures.udtMeas.Bicep Then
                            modStructures.udtSetting.SleeveHemCir = modStructures.udtMeas.Bicep
                        End If
                        modControlArrays.cmbSleeveHemCir.Text = CInt(modStructures.udtSetting.SleeveHemCir * modStructures.udtGlobal.dUnits).ToString
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the front neck depth list for the current front neckline and settles the stored
    ''' depth. The depth is kept in stored units and converted with dUnits only for display.
    ''' </summary>
    Friend Sub ChangeToddlerFrontNeckDepth()
        Dim iDepth As Double = 0
        Dim iDepthC As Double = 0
        Try

            ' Necklines 5, 6 and 35 keep their neck shape; every other code calls ResetNeckShape
            ' first.
            Select Case modStructures.udtStyle.FNeckline
                Case 5, 6, 35
                Case Else
                    'Reset neck shape for all other necklines
                    ResetNeckShape()
            End Select

            modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
            Select Case modStructures.udtStyle.FNeckline
                ' Jewel-type necklines use a fixed small range instead of one computed from the
                ' measurements.
                Case 1, 21   'Jewel
                    Select Case modStructures.udtGlobal.iUnits
                        ' Loop Until tests after the add, so the end value 2 is included: -0.5 to
                        ' 2 in steps of 0.125 gives 21 entries.
                        Case 0
                            iDepth = -0.5
                            Do
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(iDepth)
                                iDepth = iDepth + 0.125
                            Loop Until iDepth > 2
                        ' The inch list runs from -1 to 5 in whole steps, which is 7 entries.
                        Case 1
                            'In IN
                            iDepth = -1
                            Do
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(iDepth)
                                iDepth = iDepth + 1
                            Loop Until iDepth > 5
                    End Select
                    ' The default depth is applied only outside a load, so a loaded style keeps
                    ' its saved Jewel depth.
                    If Not modGlobals.gbLoadStyle Then
                        modStructures.udtSetting.FNeckDepth = modDefaultsStructures.udtDefault.FNeckDepth
                    End If
                    Exit Select

                ' Depth runs from 4 up to a limit that depends on where the waist sits. An
                ' out-of-range depth is replaced.
                Case 11, 12, 34 ' Empire Waist Dress waistline is raised, so adjust neckline depth accordingly
                    Select Case modStructures.udtStyleText.UStyle
                        Case "Empire Waist Dress"
                            'Set Depth Limits
                            iDepthC = modStructures.udtMeas.Cf - modStructures.udtSetting.RaiseWaist
                            ' For example, Cf 12 and RaiseWaist 3 give a limit of 9. A depth of 10
                            ' or 3 becomes 9; a depth of 6 is kept.
                            If modStructures.udtSetting.FNeckDepth < 4 Or modStructures.udtSetting.FNeckDepth > iDepthC Then
                                modStructures.udtSetting.FNeckDepth = modStructures.udtMeas.Cf - modStructures.udtSetting.RaiseWaist
                            End If
                        Case Else
                            'Set Depth Limits
                            iDepthC = modStructures.udtMeas.Cf + modStructures.udtSetting.HipDepth / 2  ' 8/3/15 Changed waistline depth to Hip Depth
                            ' For example, Cf 12 and HipDepth 6 give a limit of 15. An
                            ' out-of-range depth, such as 3, is reset to Cf (12), not to the
                            ' limit.
                            If modStructures.udtSetting.FNeckDepth < 4 Or modStructures.udtSetting.FNeckDepth > iDepthC Then
                                modStructures.udtSetting.FNeckDepth = modStructures.udtMeas.Cf
                            End If
                    End Select

                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Metric entries from 4 to the limit in steps of 0.5; a limit below 4
                            ' leaves the list empty.
                            For iDepth = 4 To iDepthC Step 0.5
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(iDepth)
                            Next
                        ' The inch list is whole numbers from 10 up to the converted limit; a
                        ' converted limit under 10 leaves it empty.
                        Case 1
                            'In IN
                            For iDepth = 10 To CInt(iDepthC * modStructures.udtGlobal.dUnits)
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(iDepth)
                            Next
                    End Select

                Case Else
                    ' This branch has no separate unit case. Entries are whole numbers from 1 up
                    ' to half of Cf, converted with dUnits.
                    For iDepth = 1 To CInt(modStructures.udtMeas.Cf / 2 * modStructures.udtGlobal.dUnits)
                        modControlArrays.cmbFNeckDepth.Properties.Items.Add(iDepth)
                    Next
                    ' Outside a load the depth always becomes Cf / 3. During a load it changes
                    ' only if it is deeper than CInt(Cf / 2). For example, with Cf 12 a saved
                    ' depth of 7 becomes 4, while a saved 5 is kept.
                    If modStructures.udtSetting.FNeckDepth > CInt(modStructures.udtMeas.Cf / 2) Then
                        modStructures.udtSetting.FNeckDepth = modStructures.udtMeas.Cf / 3
                    Else
                        If Not modGlobals.gbLoadStyle Then
                            modStructures.udtSetting.FNeckDepth = modStructures.udtMeas.Cf / 3
                        End If
                    End If
            End Select
            ' Shows the stored depth converted with dUnits and rounded to RoundUnits decimal
            ' places.
            modControlArrays.cmbFNeckDepth.Text = Math.Round(modStructures.udtSetting.FNeckDepth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
        Catch ex As Exception
            Dim Sname As String
            Sname = System.Reflection.MethodInfo.GetCurrentMethod.Name
            '  Display error
            GeneralError(Sname, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Sets the toddler collar buttons and clears the collar when they are disabled outside a load.
    ''' </summary>
    Friend Sub EnableToddlerCollarStyles(bEnabled As Boolean)

        modControlArrays.CollarBtns(0).Enabled = bEnabled  'None
        modControlArrays.CollarBtns(38).Enabled = bEnabled    'Crew
        modControlArrays.CollarBtns(2).Enabled = bEnabled  'Shirt
        modControlArrays.CollarBtns(5).Enabled = bEnabled  'Pointed 
        modControlArrays.CollarBtns(8).Enabled = bEnabled  'Rounded
        modControlArrays.CollarBtns(35).Enabled = bEnabled    'Rolled Neck
        modControlArrays.CollarBtns(9).Enabled = bEnabled  'Peter Pan
        modControlArrays.CollarBtns(29).Enabled = bEnabled    'Asymmetrical
        modControlArrays.CollarBtns(12).Enabled = bEnabled    'Classic
        modControlArrays.CollarBtns(22).Enabled = bEnabled    'Cowl
        modControlArrays.CollarBtns(13).Enabled = bEnabled    'Dickie
        modControlArrays.CollarBtns(14).Enabled = bEnabled    'Mandarin
        modControlArrays.CollarBtns(15).Enabled = bEnabled    'Sailor
        modControlArrays.CollarBtns(16).Enabled = bEnabled    'Stand Up
        modControlArrays.CollarBtns(19).Enabled = bEnabled    'Zip-in

        ' Pointed collar 5 is unavailable when the upper closure is 0 or 6, even when bEnabled is
        ' True.
        Select Case modStructures.udtStyle.UClosure
            Case 0, 6
                modControlArrays.CollarBtns(5).Enabled = False  'Pointed
        End Select
        ' EnableToddlerCollarStylesByNeckline relies on this reset: calling with False clears the
        ' collar to 0 unless a style is loading.
        If gbLoadStyle = False And bEnabled = False Then
            modStructures.udtStyle.CollarStyle = 0
            modStructures.udtStyleText.CollarStyle = "No Collar"
            modControlArrays.CollarBtns(modStructures.udtStyle.CollarStyle).Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Picks which collars fit the current front neckline by enabling or disabling the whole set
    ''' and then switching off the collars that do not fit. Neckline codes not listed here leave the
    ''' collar buttons unchanged.
    ''' </summary>
    Friend Sub EnableToddlerCollarStylesByNeckline()
        Select Case modStructures.udtStyle.FNeckline
            Case 1  'Jewel
                EnableToddlerCollarStyles(True)         'Enable all toddler collars
                modControlArrays.CollarBtns(19).Enabled = False  'Zip-in Collar cannot be used with a Jewel Neckline
                modControlArrays.CollarBtns(22).Enabled = False  'Cowl cannot be used with a Jewel Neckline
                ' Only the two collars just disabled are cleared; any other selected collar is
                ' kept.
                If modStructures.udtStyle.CollarStyle = 19 Or modStructures.udtStyle.CollarStyle = 22 Then
                    'Change to No Collar
                    modStructures.udtStyle.CollarStyle = 0
                    modStructures.udtStyleText.CollarStyle = "No Collar"
                    modControlArrays.CollarBtns(modStructures.udtStyle.CollarStyle).Checked = True
                End If

            Case 3
                EnableToddlerCollarStyles(True)         'Enable all toddler collars
                modControlArrays.CollarBtns(38).Enabled = False      'Crew cannot be used with Square Neckline
                modControlArrays.CollarBtns(5).Enabled = False      'Pointed cannot be used with Square Neckline
                modControlArrays.CollarBtns(8).Enabled = False   'Rounded cannot be used with Square Neckline
                modControlArrays.CollarBtns(35).Enabled = False      'Rolled Neck cannot be used with Square Neckline
                modControlArrays.CollarBtns(9).Enabled = False    'Peter Pan cannot be used with Square Neckline
                modControlArrays.CollarBtns(12).Enabled = False      'Classic Collar cannot be used with Square Neckline
                modControlArrays.CollarBtns(13).Enabled = False      'Dickie Collar cannot be used with Square Neckline
                modControlArrays.CollarBtns(14).Enabled = False      'Mandarin Collar cannot be used with Square Neckline
                modControlArrays.CollarBtns(15).Enabled = False      'Sailor Collar cannot be used with Square Neckline
                modControlArrays.CollarBtns(16).Enabled = False      'Stand Up Collar cannot be used with Square Neckline
                ' Codes 0, 2, 19, 22 and 29 keep enabled buttons and are kept; any other collar
                ' falls back to 0.
                Select Case modStructures.udtStyle.CollarStyle
                    Case 0, 2, 19, 22, 29
                    Case Else
                        modStructures.udtStyle.CollarStyle = 0
                        modStructures.udtStyleText.CollarStyle = "No Collar"
                        modControlArrays.CollarBtns(modStructures.udtStyle.CollarStyle).Checked = True
                End Select
            Case 2, 5, 6    'Scooped, Tear Drop or Double Scooped Neckline
                ' Disabling also resets the collar to 0 unless a style is loading.
                EnableToddlerCollarStyles(False)'Disable all toddler collars
            Case 11   'Queen Anne Neckline
                EnableToddlerCollarStyles(False)   ' Disable all toddler collars
                ' Assigned after the disable call so that call's reset to 0 does not overwrite it.
                ' No button is checked for code 26, and cmbCollar is switched back on after the
                ' call turned collar buttons off.
                modStructures.udtStyle.CollarStyle = 26
                modStructures.udtStyleText.CollarStyle = "Notched"
                modControlArrays.cmbCollar.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets the collar detail combos from the collar code and repeats the zip-in closure rule.
    ''' </summary>
    Friend Sub EnableToddlerCollarSettings()
        Select Case modStructures.udtStyle.CollarStyle
            Case 2, 5, 8, 9, 12, 13, 14, 15, 29, 35  'Collar Style
                modControlArrays.cmbCollar.Enabled = True
                modControlArrays.cmbCollarBandHeight.Enabled = False
                modControlArrays.cmbCollarBandWidth.Enabled = False
            ' Stand Up collar 16 sets only the band combos; cmbCollar keeps whatever state it
            ' already had.
            Case 16
                modControlArrays.cmbCollarBandHeight.Enabled = True
                modControlArrays.cmbCollarBandWidth.Enabled = True
            Case Else
                modControlArrays.cmbCollar.Enabled = False
                modControlArrays.cmbCollarBandHeight.Enabled = False
                modControlArrays.cmbCollarBandWidth.Enabled = False
        End Select
        Select Case modStructures.udtStyle.CollarStyle
            ' The same zip-in rule that ends EnableToddlerClosures, so changing the collar applies
            ' it without running the closure routine again.
            Case 19  'Zip-in collar
                modControlArrays.UClosureBtns(6).Enabled = False   'Back Button
                modControlArrays.UClosureBtns(4).Enabled = False   'Back Zipper
                Select Case modStructures.udtStyle.UClosure
                    Case 4, 6
                        modStructures.udtStyle.UClosure = 0
                        modStructures.udtStyleText.UClosure = "No Closure"
                        modStructures.udtStyle.BClosure = 0
                        modStructures.udtStyleText.BClosure = "No Closure"
                        modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Offers sleeve buttons according to the armhole type and keeps sleeve codes 30, 31 and 41
    ''' tied to the cases that produce them.
    ''' </summary>
    Friend Sub EnableToddlerSleeveStyles()
        ' All twelve buttons start disabled. The armhole type decides which come back, and armhole
        ' codes not listed below leave them all disabled.
        modControlArrays.SleeveBtns(0).Enabled = False
        modControlArrays.SleeveBtns(1).Enabled = False
        modControlArrays.SleeveBtns(15).Enabled = False
        modControlArrays.SleeveBtns(2).Enabled = False
        modControlArrays.SleeveBtns(4).Enabled = False
        modControlArrays.SleeveBtns(7).Enabled = False
        modControlArrays.SleeveBtns(8).Enabled = False
        modControlArrays.SleeveBtns(13).Enabled = False
        modControlArrays.SleeveBtns(28).Enabled = False
        modControlArrays.SleeveBtns(25).Enabled = False
        modControlArrays.SleeveBtns(34).Enabled = False
        modControlArrays.SleeveBtns(5).Enabled = False

        'Handle converted Slevle styles
        If modStructures.udtStyle.SleeveStyle = 30 And modStructures.udtStyleText.UStyle <> "Raglan" Then
            'Reset
            modStructures.udtStyle.SleeveStyle = 0
            modStructures.udtStyleText.SleeveStyle = "No Sleeve"
            modControlArrays.SleeveBtns(modStructures.udtStyle.SleeveStyle).Checked = True

        End If
        ' Codes 30 and 31 are kept only when the style text is Raglan or Kimono respectively.
        ' These checks run before the armhole rules, so armhole 6 or 7 can set the code again
        ' below.
        If modStructures.udtStyle.SleeveStyle = 31 And modStructures.udtStyleText.UStyle <> "Kimono" Then
            modStructures.udtStyle.SleeveStyle = 0
            modStructures.udtStyleText.SleeveStyle = "No Sleeve"
            modControlArrays.SleeveBtns(modStructures.udtStyle.SleeveStyle).Checked = True
        End If

        Select Case modStructures.udtStyle.ArmholeType
            Case 1
                modControlArrays.SleeveBtns(0).Enabled = True
                modControlArrays.SleeveBtns(1).Enabled = True
                modControlArrays.SleeveBtns(15).Enabled = True
                modControlArrays.SleeveBtns(34).Enabled = True
                modControlArrays.SleeveBtns(2).Enabled = True
                modControlArrays.SleeveBtns(4).Enabled = True
                modControlArrays.SleeveBtns(7).Enabled = True
                modControlArrays.SleeveBtns(8).Enabled = True
                modControlArrays.SleeveBtns(13).Enabled = True
                modControlArrays.SleeveBtns(28).Enabled = True
                modControlArrays.SleeveBtns(25).Enabled = True
                modControlArrays.SleeveBtns(5).Enabled = True

            ' Armhole types 2 and 3 allow only buttons 0, 15 and 2.
            Case 2, 3
                modControlArrays.SleeveBtns(0).Enabled = True
                modControlArrays.SleeveBtns(15).Enabled = True
                modControlArrays.SleeveBtns(2).Enabled = True

            Case 4 'Toddler Sleeveless
                modStructures.udtStyle.SleeveStyle = 0
                modStructures.udtStyleText.SleeveStyle = "No Sleeve"
                modControlArrays.SleeveBtns(modStructures.udtStyle.SleeveStyle).Checked = True
            ' These armholes set the sleeve code directly, with no label or checked button, and
            ' leave every sleeve button disabled.
            Case 6 'Set to Dolman Sleeve
                modStructures.udtStyle.SleeveStyle = 30
            Case 7 'Set to Kimono Sleeve
                modStructures.udtStyle.SleeveStyle = 31
            Case 5
                modStructures.udtStyle.SleeveStyle = 41

        End Select
    End Sub

    ''' <summary>
    ''' Sets the toddler cuff buttons and cuff width combo, and clears the cuff when they are
    ''' disabled outside a load.
    ''' </summary>
    Friend Sub EnableToddlerSleeveCuffs(bEnabled As Boolean)
        modControlArrays.SleeveCuffBtns(0).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(1).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(8).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(10).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(5).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(20).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(16).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(19).Enabled = bEnabled
        modControlArrays.SleeveCuffBtns(14).Enabled = bEnabled
        modControlArrays.cmbSleeveCuffWidth.Enabled = bEnabled

        ' Because EnableToddlerSleeveSettings calls this with False for every sleeve without
        ' cuffs, the cuff goes back to 0 on those calls unless a style is loading.
        If Not bEnabled And Not modGlobals.gbLoadStyle Then
            modStructures.udtStyle.SleeveCuff = 0
            modStructures.udtStyleText.SleeveCuff = "No Cuff"
            modControlArrays.SleeveCuffBtns(modStructures.udtStyle.SleeveCuff).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the cap buttons, sleeve combos, cuffs and sleeve seams from the current sleeve code.
    ''' Each of the four Select blocks is independent.
    ''' </summary>
    Friend Sub EnableToddlerSleeveSettings()
        ' Code 7 is not in this list, so its cap buttons are enabled even though the next block
        ' disables its length and hem combos.
        Select Case modStructures.udtStyle.SleeveStyle
            Case 0, 1, 4, 8, 13, 25, 28, 30, 31, 41
                modControlArrays.cmdCapUp.Enabled = False
                modControlArrays.cmdCapDown.Enabled = False
                modControlArrays.cmdCapReset.Enabled = False
            Case Else
                modControlArrays.cmdCapUp.Enabled = True
                modControlArrays.cmdCapDown.Enabled = True
                modControlArrays.cmdCapReset.Enabled = True
        End Select
        Select Case modStructures.udtStyle.SleeveStyle
            ' A sleeve code of 0, 1 or 25 turns off the length, hem circumference and cap height
            ' combos together.
            Case 0, 1, 25  'No Sleeve, Cap Sleeve, Sleeves not yet drafted
                modControlArrays.cmbSleeveLength.Enabled = False
                modControlArrays.cmbSleeveHemCir.Enabled = False
                modControlArrays.cmbSleeveCapHeight.Enabled = False
            Case 4, 7
                modControlArrays.cmbSleeveLength.Enabled = False
                modControlArrays.cmbSleeveHemCir.Enabled = False
                modControlArrays.cmbSleeveCapHeight.Enabled = True

            Case 24 'Petal Cap Sleeve
                modControlArrays.cmbSleeveLength.Enabled = True
                modControlArrays.cmbSleeveHemCir.Enabled = False
                modControlArrays.cmbSleeveCapHeight.Enabled = True
            Case 13, 28

                modControlArrays.cmbSleeveLength.Enabled = True
                modControlArrays.cmbSleeveHemCir.Enabled = False
                modControlArrays.cmbSleeveCapHeight.Enabled = False
            Case 30, 31, 41 'Raglan, Dolman, Kimono Sleeve
                modControlArrays.cmbSleeveLength.Enabled = True
                modControlArrays.cmbSleeveHemCir.Enabled = True
                modControlArrays.cmbSleeveCapHeight.Enabled = False
            Case Else
                modControlArrays.cmbSleeveLength.Enabled = True
                modControlArrays.cmbSleeveHemCir.Enabled = True
                modControlArrays.cmbSleeveCapHeight.Enabled = True
        End Select
        Select Case modStructures.udtStyle.SleeveStyle
            ' The range 30 To 32 covers 30, 31 and 32. Code 41 is not included, so it disables
            ' cuffs and clears the cuff.
            Case 2, 8, 30 To 32
                EnableToddlerSleeveCuffs(True)   'Enable cuff Options


            Case Else
                EnableToddlerSleeveCuffs(False)  'Disable cuff options
        End Select
        Select Case modStructures.udtStyle.SleeveStyle
            ' Only codes 2 and 8 offer the two sleeve seam buttons.
            Case 2, 8
                modControlArrays.SleeveSeamBtns(1).Enabled = True
                modControlArrays.SleeveSeamBtns(2).Enabled = True

            Case Else
                modControlArrays.SleeveSeamBtns(1).Enabled = False
                modControlArrays.SleeveSeamBtns(2).Enabled = False
        End Select
    End Sub

End Module
