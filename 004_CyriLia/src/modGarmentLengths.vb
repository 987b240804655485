''' <summary>
''' Keeps garment, pant, skirt, sheath and sleeve lengths in step across shared records and the form
''' controls. udtStyle holds numeric option codes, udtStyleText holds their labels, udtSetting holds
''' the working lengths and hem circumferences, and udtDefault holds the per-option default values.
''' The Get* methods turn an option code into working values and fall back to a fixed option for
''' unknown codes. The Set*LengthOptions methods call them, write the results into the combo boxes
''' and enable or disable related buttons, while the Set*ComboLength methods read combo text back
''' into udtSetting. Stored lengths are multiplied by udtGlobal.dUnits for display and divided by it
''' when read back, and while gbLoadStyle is True the Get*Length, Reset*Shape and default-forcing
''' branches leave existing settings alone.
''' </summary>
Module modGarmentLengths
    ''' <summary>
    ''' Enables or disables the length buttons for the current garment type: type 11 uses six sheath
    ''' buttons, type 8 five skirt buttons, and types 5 and 6 five pant buttons, while any other
    ''' type changes nothing. For pants the leg style can then override bEnabled, and disabling
    ''' outside a style load forces the ankle option.
    ''' </summary>
    Friend Sub EnableLengthOptions(ByVal bEnabled As Boolean)
        Select Case giGarmentType
            Case 11    'sheath
                SheathLengthBtns(1).Enabled = bEnabled
                SheathLengthBtns(2).Enabled = bEnabled
                SheathLengthBtns(3).Enabled = bEnabled
                SheathLengthBtns(4).Enabled = bEnabled
                SheathLengthBtns(5).Enabled = bEnabled

                SheathLengthBtns(6).Enabled = bEnabled
            Case 8    'skirt
                SkirtLengthBtns(1).Enabled = bEnabled
                SkirtLengthBtns(2).Enabled = bEnabled
                SkirtLengthBtns(3).Enabled = bEnabled
                SkirtLengthBtns(4).Enabled = bEnabled
                SkirtLengthBtns(5).Enabled = bEnabled
            Case 5, 6  'pant, leotard
                PantLengthBtns(1).Enabled = bEnabled
                PantLengthBtns(2).Enabled = bEnabled
                PantLengthBtns(3).Enabled = bEnabled
                PantLengthBtns(4).Enabled = bEnabled
                PantLengthBtns(5).Enabled = bEnabled
                ' Leg styles 3 and 5 turn off shorts, bermuda and knee even when bEnabled is True,
                ' because this runs after the buttons were set above. If one of those was
                ' selected, it is moved to option 5, so leg style 3 with option 2 ends on ankle
                ' with buttons 1 to 3 greyed.
                Select Case udtStyle.PantLegStyle
                    Case 3, 5
                        PantLengthBtns(1).Enabled = False
                        PantLengthBtns(2).Enabled = False
                        PantLengthBtns(3).Enabled = False
                        Select Case udtStyle.PantLenOption
                            Case 1, 2, 3 'Shorts, bermuda, knee
                                'change to Ankle
                                udtStyle.PantLenOption = 5
                                udtStyleText.PantLenOption = "Pant"

                                ' Buttons are indexed by option code, so setting the code first
                                ' and then checking the button of that code checks ankle.
                                PantLengthBtns(udtStyle.PantLenOption).Checked = True
                        End Select
                End Select

                ' When the buttons are being disabled outside a style load, ankle is forced and
                ' its default length and hem are pulled through GetPantLength, which must come
                ' after the option is set because it reads udtStyle.PantLenOption.
                If bEnabled = False And gbLoadStyle = False Then
                    'select default ankle. It was the first found to have a current setting of Pant
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    'set the correct length and hem cir
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True

                    GetPantLength()

                    'fill the length and hemcir boxes
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Refills cmbLength with choices one unit apart, from a minimum up to four past giInseam, and
    ''' then re-selects the current finished length.
    ''' </summary>
    Friend Sub ChangeFinishedPantLength()
        'set the minimum pant length to be the knee depth.
        Try
            Dim i As Double = 0
            Dim dMin As Double = 0

            ' Tiered, Puzzle, Pegged and Chevron styles use the knee depth as the shortest choice
            ' and return early; every other style uses the crotch-based minimum further down.
            Select Case udtStyleText.LStyle
                Case "Tiered", "Puzzle", "Pegged", "Chevron"
                    Call cmbLength.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0 'US
                            ' CInt rounds to the nearest whole number, with halves going to the
                            ' even one. A knee depth of 22.6 starts the list at 23, and with
                            ' giInseam 30 the items run 23 through 34.
                            dMin = CInt(udtSetting.KneeDepth)
                            For i = dMin To giInseam + 4
                                cmbLength.Properties.Items.Add(i)
                            Next i

                            ' A stored length shorter than the rounded knee depth is replaced by
                            ' the full inseam; for example, 20 with a knee depth of 22.6 becomes
                            ' giInseam.
                            If udtSetting.PantsFinLength < CInt(udtSetting.KneeDepth) Then
                                udtSetting.PantsFinLength = giInseam
                            End If
                            cmbLength.Text = (udtSetting.PantsFinLength).ToString
                        Case 1 'metric
                            ' The metric minimum is not rounded, so with a Double counter stepping
                            ' by 1 the items keep the fraction. A knee depth of 22.6 with dUnits 2
                            ' starts at 45.2 and climbs to 46.2, 47.2 and so on while not above
                            ' (giInseam + 4) * 2.
                            dMin = udtSetting.KneeDepth * udtGlobal.dUnits
                            For i = dMin To (giInseam + 4) * udtGlobal.dUnits
                                cmbLength.Properties.Items.Add(i)
                            Next i

                            ' The check stays in stored units, as in the US branch, and the value
                            ' is converted for display only afterwards.
                            If udtSetting.PantsFinLength < CInt(udtSetting.KneeDepth) Then
                                udtSetting.PantsFinLength = giInseam
                            End If
                            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    End Select
                    Exit Sub
            End Select
            ' For other styles the minimum is a quarter of hip plus ease, scaled by gdFCrotch; a
            ' hip of 38 and ease of 2 give a quarter of 10 before that factor. Items start at CInt
            ' of this value in US units, or at the unrounded product with dUnits for metric.
            Dim dMinPantLen As Double = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * gdFCrotch
            Call cmbLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0 'US
                    dMin = CInt(dMinPantLen)
                    For i = dMin To giInseam + 4
                        cmbLength.Properties.Items.Add(i)
                    Next i
                    ' The US display is the stored value unrounded, while the metric branch rounds
                    ' it with CInt.
                    cmbLength.Text = (udtSetting.PantsFinLength).ToString
                Case 1 'metric
                    dMin = dMinPantLen * udtGlobal.dUnits
                    For i = dMin To (giInseam + 4) * udtGlobal.dUnits
                        cmbLength.Properties.Items.Add(i)
                    Next i
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            End Select
        Catch ex As Exception
            ' Errors go to GeneralError with this method's name taken by reflection; the method
            ' then returns, so cmbLength may be left cleared or partly filled.
            Dim strCurrentMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strCurrentMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the sheath combo back into FinLength: the text is converted to stored units and Cb is
    ''' taken off, undoing SetSheathLengthOptions, which adds it. With text "40", dUnits 1 and Cb
    ''' 16, the stored length is 24. Non-numeric text makes CInt throw, and with no handler here the
    ''' exception reaches the caller.
    ''' </summary>
    Friend Sub SetSheathComboLength()
        udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits - udtMeas.Cb)
    End Sub
    ''' <summary>
    ''' Same conversion for skirts, without the Cb offset; the inner CInt rounds typed text to a
    ''' whole number before dividing, so "40.6" counts as 41.
    ''' </summary>
    Friend Sub SetSkirtComboLength()
        udtSetting.FinLength = CInt(CInt(cmbSkirtLength.Text) / udtGlobal.dUnits)
    End Sub


    ''' <summary>
    ''' Stores the pant length from cmbPantLength, rounded to whole stored units. Only garment type
    ''' 6 then runs SetPantLegCutByInseamLength and EnablePantsLegsByStyle, in that order and after
    ''' PantsFinLength has been updated.
    ''' </summary>
    Friend Sub SetPantsComboLength()
        udtSetting.PantsFinLength = CInt(CInt(cmbPantLength.Text) / udtGlobal.dUnits)
        If giGarmentType = 6 Then
            SetPantLegCutByInseamLength()
            EnablePantsLegsByStyle()
        End If
    End Sub

    ''' <summary>
    ''' Loads the pant defaults for the selected option, shows them, then sets which leg style, hem
    ''' treatment and hem offset controls are usable at that length. Outside a style load
    ''' GetPantLength leaves the option at 1 to 5; during a load an out-of-range code matches no
    ''' case, and the controls stay as they were.
    ''' </summary>
    Friend Sub SetPantLengthOptions()
        Try
            GetPantLength()
            cmbPantLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            ' Unlike the length box, the hem circumference is shown without rounding.
            cmbHemCir.Text = (udtSetting.PantHemCir * udtGlobal.dUnits).ToString

            'disable the pant leg style and fullness buttons, as necessary
            Select Case udtStyle.PantLenOption
                ' Shorts, bermuda and knee lock out leg styles and hem treatment 1, and set the
                ' hem offset to zero in both the box and udtSetting.
                Case 1, 2, 3 'shorts, bermuda, knee
                    EnablePantsLegStyle(False)
                    HemBtns(1).Enabled = False
                    ' A selected treatment 1 that is now disabled moves to treatment 0, "None",
                    ' and its button is checked so the form and the style records agree.
                    If udtStyle.HemlineTreatment = 1 Then
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                    End If
                    'Turn off hem offset
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                ' Capri enables leg styles only for the listed style names of garment types 11 and
                ' 6. Type 11 leaves the hem offset as it was, while type 6 either restores the
                ' default offset or sets it to zero.
                Case 4 'capri
                    Select Case giGarmentType
                        Case 11
                            Select Case udtStyleText.LStyle
                                Case "Classic", "Convertible", "Princess"
                                    'enable the pant leg style and fullness buttons
                                    EnablePantsLegStyle(True)
                            End Select
                        Case 6
                            Select Case udtStyleText.LStyle
                                Case "Classic", "Princess"
                                    'enable the pant leg style and fullness buttons
                                    EnablePantsLegStyle(True)
                                    'Allow Hem offset
                                    cmbPantHemMove.Enabled = True
                                    udtSetting.PantHemMove = udtDefault.PantHemMove
                                    ' The offset is shown in display units rounded to one decimal,
                                    ' and Math.Round sends halves to the even digit, so a default
                                    ' of 1.25 with dUnits 1 shows "1.2".
                                    cmbPantHemMove.Text = Math.Round((udtSetting.PantHemMove * udtGlobal.dUnits), 1).ToString
                                Case "Convertible"
                                    'enable the pant leg style and fullness buttons
                                    EnablePantsLegStyle(True)
                                    'Turn off hem offset
                                    cmbPantHemMove.Enabled = False
                                    cmbPantHemMove.Text = "0"
                                    udtSetting.PantHemMove = 0
                            End Select

                    End Select
                    ' Capri always disables hem treatment 1, whatever the garment type or style,
                    ' and resets a current treatment 1 to None.
                    HemBtns(1).Enabled = False
                    If udtStyle.HemlineTreatment = 1 Then
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                    End If
                ' On type 6, ankle length enables leg styles for more style names than capri does,
                ' and this is the only case that can turn hem treatment 1 back on.
                Case 5 'ankle
                    Select Case giGarmentType
                        Case 11
                            Select Case udtStyleText.LStyle
                                Case "Classic", "Convertible", "Princess"
                                    'enable the pant leg style and fullness buttons
                                    EnablePantsLegStyle(True)
                            End Select
                        Case 6
                            Select Case udtStyleText.LStyle
                                Case "Classic", "Stretch Yoke", "Princess"
                                    'enable the pant leg style and fullness buttons
                                    EnablePantsLegStyle(True)
                                    cmbPantHemMove.Enabled = True
                                    udtSetting.PantHemMove = udtDefault.PantHemMove
                                    cmbPantHemMove.Text = Math.Round((udtSetting.PantHemMove * udtGlobal.dUnits), 1).ToString
                                Case "No Sideseam", "Convertible"
                                    EnablePantsLegStyle(True)
                                    'Turn off hem offset
                                    cmbPantHemMove.Enabled = False
                                    cmbPantHemMove.Text = "0"
                                    udtSetting.PantHemMove = 0
                            End Select
                    End Select
                    ' Hem treatment 1 is enabled only for these three styles with leg style 1 or 2
                    ' and a figure not marked as seated. Otherwise the button keeps its earlier
                    ' state, so a button greyed by a shorter length stays greyed.
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Stretch Yoke", "Bike Pants"
                            Select Case udtStyle.PantLegStyle
                                Case 1, 2
                                    'enable the hemline treatment buttons
                                    If udtMeas.SeatedFigure = False Then
                                        HemBtns(1).Enabled = True
                                    End If
                            End Select
                    End Select

            End Select
        Catch ex As Exception
            Dim strCurrentMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strCurrentMethod, ex)
        End Try
    End Sub


    Friend Sub SetSkirtLengthOptions()
        ' ****************************************************************
        '    SetSkirtLengthOptions
        '    set the finished length option buttons and combo based 
        '    on the length and units
        ' ****************************************************************
        GetSkirtLength()
        ' During a style load GetSkirtLength changes nothing, so the box then shows whatever
        ' FinLength udtSetting already holds.
        cmbSkirtLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
    End Sub

    Friend Sub SetSheathLengthOptions()
        ' ****************************************************************
        '    SetSheathLengthOptions
        '    set the finished length option buttons and combo based 
        '    on the length and units
        ' ****************************************************************
        GetSheathLength()
        ' The box shows Cb plus the finished length, with Cb rounded first: Cb 16.6 and FinLength
        ' 22 at dUnits 1 display 39. SetSheathComboLength subtracts Cb again when reading back.
        cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
    End Sub

    Friend Sub SetSleeveLengthOptions()
        ' ****************************************************************
        '    SetSleeveLengthOptions
        '    set the sleeve length option buttons and text based on the
        '    length
        ' ****************************************************************
        Try
            ' Outside a style load GetSleeveLength rewrites unknown codes to 4, so the Case Else
            ' below then sees only wrist.
            GetSleeveLength()

            'set the length and hem cir
            If gbLoadStyle = False Then
                ' Sleeve values are shown without rounding, unlike the pant and skirt boxes, and
                ' are not written at all during a style load.
                cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                cmbSleeveHemCir.Text = (udtSetting.SleeveHemCir * udtGlobal.dUnits).ToString 'was sleeve wd
            End If

            ' Short, elbow and three-quarter lengths grey out seam buttons 4, 5 and 6, and a seam
            ' already set to one of them falls back to seam 1, "Tapered"; option 2 with seam 5
            ' therefore ends on Tapered.
            Select Case udtStyle.SleeveLenOption 'short, elbow, 3/4
                Case 1, 2, 3 'short, elbow, 3/4
                    'disable the floor, wrist and hip length buttons
                    SleeveSeamBtns(6).Enabled = False
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False

                    'reset the seam option if non-applicable
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6 'full, with mother, hip
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                Case Else 'wrist
                    ' At wrist length the three seam buttons are re-enabled only for sleeve styles
                    ' 2, 3, 10 and 18 that are not detachable; for other styles they keep their
                    ' previous enabled state.
                    Select Case udtStyle.SleeveStyle
                        Case 2, 3, 10, 18 '1pc sleeve, bishop, butterfly, PL-hip
                            If udtStyle.SleeveDetachable = True Then
                                'don't enable wrist, hip and floor length buttons
                            Else
                                SleeveSeamBtns(6).Enabled = True
                                SleeveSeamBtns(4).Enabled = True
                                SleeveSeamBtns(5).Enabled = True
                            End If
                    End Select
            End Select
        Catch ex As Exception
            Dim strCurrentMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strCurrentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the working sleeve length, hem circumference and label from the udtDefault values for
    ''' the option code. An unknown code is treated as wrist and the code itself is rewritten to 4,
    ''' and nothing changes while gbLoadStyle is True.
    ''' </summary>
    Friend Sub GetSleeveLength()
        'get the sleeve lengths here and set the sleeve hem
        If gbLoadStyle = False Then
            Select Case udtStyle.SleeveLenOption 'short, elbow, 3/4
                Case 1 'short
                    udtSetting.SleeveLength = udtDefault.SleeveShortLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveShortHem
                    udtStyleText.SleeveLenOption = "Short"
                Case 2 'elbow
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveElbowHem
                    udtStyleText.SleeveLenOption = "Elbow"
                Case 3  '3/4
                    udtSetting.SleeveLength = udtDefault.SleeveThreeQtrLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveThreeQtrHem
                    udtStyleText.SleeveLenOption = "Three Qtr"
                Case 4  'wrist
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    udtStyleText.SleeveLenOption = "Wrist"
                Case Else 'wrist
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    udtStyleText.SleeveLenOption = "Wrist"
                    udtStyle.SleeveLenOption = 4
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Applies the same mapping inside udtDefault, filling SleeveUnderarmLength and SleeveHemCir
    ''' from the per-option defaults. It has no gbLoadStyle guard, and an unknown SleeveLengthOption
    ''' is rewritten to 4.
    ''' </summary>
    Friend Sub GetDefaultSleeveLength()
        Select Case udtDefault.SleeveLengthOption 'short, elbow, 3/4, wrist
            Case 1 'short
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveShortLen
                udtDefault.SleeveHemCir = udtDefault.SleeveShortHem
            Case 2 'elbow
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveElbowLen
                udtDefault.SleeveHemCir = udtDefault.SleeveElbowHem
            Case 3  '3/4
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveThreeQtrLen
                udtDefault.SleeveHemCir = udtDefault.SleeveThreeQtrHem
            Case 4  'wrist
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveWristLen
                udtDefault.SleeveHemCir = udtDefault.SleeveWristHem
            Case Else 'wrist
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveWristLen
                udtDefault.SleeveHemCir = udtDefault.SleeveWristHem
                udtDefault.SleeveLengthOption = 4
        End Select
    End Sub

    ''' <summary>
    ''' Sheath codes run from 1, short, to 6, floor, and anything else becomes 3, knee, with its
    ''' length and label. Only udtSetting.FinLength is set here, from the matching udtDefault value,
    ''' and only outside a style load.
    ''' </summary>
    Friend Sub GetSheathLength()
        'Gets the Sheath FinLength and sets the length Description
        If gbLoadStyle = False Then
            Select Case udtStyle.SheathLenOption
                Case 1 'short
                    udtSetting.FinLength = udtDefault.SheathShortLen
                    udtStyleText.SheathLenOption = "Short"
                Case 2  'mini
                    udtSetting.FinLength = udtDefault.SheathMiniLen
                    udtStyleText.SheathLenOption = "Mini"
                Case 3  'knee
                    udtSetting.FinLength = udtDefault.SheathKneeLen
                    udtStyleText.SheathLenOption = "Knee"
                Case 4  'midi
                    udtSetting.FinLength = udtDefault.SheathMidiLen
                    udtStyleText.SheathLenOption = "Midi"
                Case 5  'maxi
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    udtStyleText.SheathLenOption = "Maxi"
                Case 6  'floor
                    udtSetting.FinLength = udtDefault.SheathFloorLen
                    udtStyleText.SheathLenOption = "Floor"
                Case Else ' default to knee
                    udtSetting.FinLength = udtDefault.SheathKneeLen
                    udtStyle.SheathLenOption = 3
                    udtStyleText.SheathLenOption = "Knee"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills the default sheath length for udtDefault.SheathLenOption, deriving a per-option
    ''' default from body measures when it is still zero: short is HipDepth, mini HipDepth + 3, knee
    ''' KneeDepth, midi KneeDepth + 3, maxi Height - Cb - 6 and floor Height - Cb - 8. Height 64 and
    ''' Cb 16 give a maxi of 42. Because only zero is replaced, a derived value is kept for later
    ''' calls even if measurements change.
    ''' </summary>
    Friend Sub GetDefaultSheathLength()
        ' *********************************************************
        '    GetDefaultSheathLength
        '    sets the length to the default value and sets
        '    the length description. determined by the units
        ' *********************************************************
        Select Case udtDefault.SheathLenOption
            Case 1 'short
                If udtDefault.SheathShortLen = 0 Then udtDefault.SheathShortLen = udtSetting.HipDepth
                ' FinLength and SheathFinLength receive the same value in every case.
                udtDefault.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.SheathLengthName = "Short"
            Case 2  'mini
                If udtDefault.SheathMiniLen = 0 Then udtDefault.SheathMiniLen = udtSetting.HipDepth + 3
                udtDefault.FinLength = udtDefault.SheathMiniLen
                udtDefault.SheathFinLength = udtDefault.SheathMiniLen
                udtDefault.SheathLengthName = "Mini"
            Case 3  'knee
                If udtDefault.SheathKneeLen = 0 Then udtDefault.SheathKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SheathLengthName = "Knee"
            Case 4  'midi
                If udtDefault.SheathMidiLen = 0 Then udtDefault.SheathMidiLen = udtSetting.KneeDepth + 3
                udtDefault.FinLength = udtDefault.SheathMidiLen
                udtDefault.SheathFinLength = udtDefault.SheathMidiLen
                udtDefault.SheathLengthName = "Midi"
            Case 5  'maxi
                If udtDefault.SheathMaxiLen = 0 Then udtDefault.SheathMaxiLen = udtMeas.Height - udtMeas.Cb - 6
                udtDefault.FinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathFinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathLengthName = "Maxi"
            Case 6  'floor
                If udtDefault.SheathFloorLen = 0 Then udtDefault.SheathFloorLen = udtMeas.Height - udtMeas.Cb - 8
                udtDefault.FinLength = udtDefault.SheathFloorLen
                udtDefault.SheathFinLength = udtDefault.SheathFloorLen
                udtDefault.SheathLengthName = "Floor"
            Case Else ' default to knee
                If udtDefault.SheathKneeLen = 0 Then udtDefault.SheathKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                ' The unknown code is rewritten to 3, so later calls take the knee case directly.
                udtDefault.SheathLenOption = 3
                udtDefault.SheathLengthName = "Knee"
        End Select
    End Sub

    Friend Sub GetSkirtLength()
        ' ******************************************************
        '    GetSkirtLength
        '    sets the finished length to the default value and
        '    sets the length option
        ' ******************************************************
        If gbLoadStyle = False Then
            ' Skirt codes are numbered differently from sheath codes: 1 is mini and 2 is knee,
            ' with no short option, so the fallback for unknown codes is 2.
            Select Case udtStyle.SkirtLenOption
                Case 1 'mini
                    udtSetting.FinLength = udtDefault.SkirtMiniLen
                    udtStyleText.SkirtLenOption = "Mini"
                Case 2  'knee
                    udtSetting.FinLength = udtDefault.SkirtKneeLen
                    udtStyleText.SkirtLenOption = "Knee"
                Case 3  'midi
                    udtSetting.FinLength = udtDefault.SkirtMidiLen
                    udtStyleText.SkirtLenOption = "Midi"
                Case 4  'maxi
                    udtSetting.FinLength = udtDefault.SkirtMaxiLen
                    udtStyleText.SkirtLenOption = "Maxi"
                Case 5  'floor
                    udtSetting.FinLength = udtDefault.SkirtFloorLen
                    udtStyleText.SkirtLenOption = "Floor"
                Case Else 'knee
                    udtSetting.FinLength = udtDefault.SkirtKneeLen
                    udtStyle.SkirtLenOption = 2
                    udtStyleText.SkirtLenOption = "Knee"
            End Select
        End If
    End Sub

    Friend Sub GetDefaultSkirtLength()
        ' *********************************************************
        '    GetDefaultSkirtLength
        '    sets the length to metric or US default and
        '    determines the length option
        ' *********************************************************
        Select Case udtDefault.SkirtLenOption
            ' Zero defaults are derived from the same body measures as in the sheath version, but
            ' only udtDefault.FinLength is written. GetDefaultSheathLength writes that field too,
            ' so whichever of the two runs last decides its value.
            Case 1  'mini
                If udtDefault.SkirtMiniLen = 0 Then udtDefault.SkirtMiniLen = udtSetting.HipDepth + 3
                udtDefault.FinLength = udtDefault.SkirtMiniLen
                udtDefault.SkirtLengthName = "Mini"
            Case 2  'knee
                If udtDefault.SkirtKneeLen = 0 Then udtDefault.SkirtKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"
            Case 3  'midi
                If udtDefault.SkirtMidiLen = 0 Then udtDefault.SkirtMidiLen = udtSetting.KneeDepth + 3
                udtDefault.FinLength = udtDefault.SkirtMidiLen
                udtDefault.SkirtLengthName = "Midi"
            Case 4  'maxi
                If udtDefault.SkirtMaxiLen = 0 Then udtDefault.SkirtMaxiLen = udtMeas.Height - udtMeas.Cb - 6
                udtDefault.FinLength = udtDefault.SkirtMaxiLen
                udtDefault.SkirtLengthName = "Maxi"
            Case 5  'floor
                If udtDefault.SkirtFloorLen = 0 Then udtDefault.SkirtFloorLen = udtMeas.Height - udtMeas.Cb - 8
                udtDefault.FinLength = udtDefault.SkirtFloorLen
                udtDefault.SkirtLengthName = "Floor"
            Case Else 'knee
                If udtDefault.SkirtKneeLen = 0 Then udtDefault.SkirtKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"
                udtDefault.SkirtLenOption = 2
        End Select
    End Sub

    ''' <summary>
    ''' Pant codes 1 to 5 are shorts, bermuda, knee, capri and ankle, each giving a finished length
    ''' and hem circumference from udtDefault. The ankle label is "Pant", and an unknown code falls
    ''' to ankle and is rewritten to 5. Nothing happens while gbLoadStyle is True, so callers set
    ''' the option before calling.
    ''' </summary>
    Friend Sub GetPantLength()
        If gbLoadStyle = False Then
            Select Case udtStyle.PantLenOption
                Case 1  'shorts
                    udtSetting.PantsFinLength = udtDefault.PantShortsLen
                    udtSetting.PantHemCir = udtDefault.PantShortsHem
                    udtStyleText.PantLenOption = "Shorts"
                Case 2  'bermuda
                    udtSetting.PantsFinLength = udtDefault.PantBermudaLen
                    udtSetting.PantHemCir = udtDefault.PantBermudaHem
                    udtStyleText.PantLenOption = "Bermuda"
                Case 3  'knee
                    udtSetting.PantsFinLength = udtDefault.PantKneeLen
                    udtSetting.PantHemCir = udtDefault.PantKneeHem
                    udtStyleText.PantLenOption = "Knee"
                Case 4  'capri
                    udtSetting.PantsFinLength = udtDefault.PantCapriLen
                    udtSetting.PantHemCir = udtDefault.PantCapriHem
                    udtStyleText.PantLenOption = "Capri"
                Case 5  'ankle
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                    udtSetting.PantHemCir = udtDefault.PantAnkleHem
                    udtStyleText.PantLenOption = "Pant"
                Case Else 'ankle
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                    udtSetting.PantHemCir = udtDefault.PantAnkleHem
                    udtStyleText.PantLenOption = "Pant"
                    udtStyle.PantLenOption = 5
            End Select
        End If
    End Sub

    Friend Sub GetDefaultPantLength()
        ' ****************************************************************
        '    GetDefaultPantLength
        '    set the pants length option buttons based on the length and
        '    units
        ' ****************************************************************
        Select Case udtDefault.PantLengthOption
            ' Unlike the sheath and skirt defaults, a zero per-option pant value is copied as is;
            ' nothing is derived from measurements here.
            Case 1
                udtDefault.PantsFinLength = udtDefault.PantShortsLen
                udtDefault.PantHemCir = udtDefault.PantShortsHem
                udtDefault.PantLengthName = "Shorts"
            Case 2
                udtDefault.PantsFinLength = udtDefault.PantBermudaLen
                udtDefault.PantHemCir = udtDefault.PantBermudaHem
                udtDefault.PantLengthName = "Bermuda"
            Case 3
                udtDefault.PantsFinLength = udtDefault.PantKneeLen
                udtDefault.PantHemCir = udtDefault.PantKneeHem
                udtDefault.PantLengthName = "Knee"
            Case 4
                udtDefault.PantsFinLength = udtDefault.PantCapriLen
                udtDefault.PantHemCir = udtDefault.PantCapriHem
                udtDefault.PantLengthName = "Capri"
            Case 5
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = udtDefault.PantAnkleHem
                udtDefault.PantLengthName = "Pant"
            Case Else
                ' default to ankle/pant and set the length name
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = udtDefault.PantAnkleHem
                udtDefault.PantLengthName = "Pant"
                udtDefault.PantLengthOption = 5
        End Select
    End Sub

    ''' <summary>
    ''' Pant-only form of the pant branch in EnableLengthOptions, with no leg-style override. It
    ''' writes to cmbPantLength instead of cmbLength and also enables or disables that box.
    ''' Disabling outside a style load selects ankle and reloads its defaults through GetPantLength
    ''' before filling the boxes.
    ''' </summary>
    Friend Sub EnablePantLengthOptions(ByVal bEnabled As Boolean)
        PantLengthBtns(1).Enabled = bEnabled
        PantLengthBtns(2).Enabled = bEnabled
        PantLengthBtns(3).Enabled = bEnabled
        PantLengthBtns(4).Enabled = bEnabled
        PantLengthBtns(5).Enabled = bEnabled

        'adjust length menus to match pant shape
        If bEnabled = False And gbLoadStyle = False Then
            'select default ankle
            udtStyle.PantLenOption = 5
            udtStyleText.PantLenOption = "Pant"
            'set the correct length and hem cir
            PantLengthBtns(udtStyle.PantLenOption).Checked = True

            GetPantLength()

            'fill the length and hemcir boxes
            cmbPantLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
        End If
        ' The box follows bEnabled even during a style load, and here the defaults have already
        ' been written.
        cmbPantLength.Enabled = bEnabled
    End Sub


    ''' <summary>
    ''' Disabling outside a style load selects option 1, short, and checks its button. Unlike the
    ''' pant version it does not call GetSheathLength, so FinLength keeps its previous value until
    ''' that runs.
    ''' </summary>
    Friend Sub EnableSheathLengthOptions(ByVal bEnabled As Boolean)
        SheathLengthBtns(1).Enabled = bEnabled
        SheathLengthBtns(2).Enabled = bEnabled
        SheathLengthBtns(3).Enabled = bEnabled
        SheathLengthBtns(4).Enabled = bEnabled
        SheathLengthBtns(5).Enabled = bEnabled

        SheathLengthBtns(6).Enabled = bEnabled

        If bEnabled = False And gbLoadStyle = False Then
            udtStyle.SheathLenOption = 1
            udtStyleText.SheathLenOption = "Short"
            SheathLengthBtns(udtStyle.SheathLenOption).Checked = True
        End If
        cmbLength.Enabled = bEnabled
    End Sub

    ''' <summary>
    ''' Disabling selects skirt option 1, which is mini in the skirt numbering, and like the sheath
    ''' version leaves FinLength as it was.
    ''' </summary>
    Friend Sub EnableSkirtLengthOptions(ByVal bEnabled As Boolean)
        SkirtLengthBtns(1).Enabled = bEnabled
        SkirtLengthBtns(2).Enabled = bEnabled
        SkirtLengthBtns(3).Enabled = bEnabled
        SkirtLengthBtns(4).Enabled = bEnabled
        SkirtLengthBtns(5).Enabled = bEnabled

        If bEnabled = False And gbLoadStyle = False Then
            udtStyle.SkirtLenOption = 1
            udtStyleText.SkirtLenOption = "Mini"
            'default
            SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
        End If
        cmbSkirtLength.Enabled = bEnabled
    End Sub


    ''' <summary>
    ''' Copies the default front and back neck height and width into udtSetting and shows the same
    ''' default values in the four spin edits; this is skipped during a style load.
    ''' </summary>
    Friend Sub ResetNeckShape()
        If gbLoadStyle = False Then
            udtSetting.FNeckHeight = udtDefault.FNeckHeight
            udtSetting.FNeckWidth = udtDefault.FNeckWidth
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString

            udtSetting.BNeckHeight = udtDefault.BNeckHeight
            udtSetting.BNeckWidth = udtDefault.BNeckWidth
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString
        End If
    End Sub


    ''' <summary>
    ''' Works like ResetNeckShape for the front and back chest level and width, and also clears
    ''' gbArmholeFlag.
    ''' </summary>
    Friend Sub ResetArmShape()
        If gbLoadStyle = False Then
            udtSetting.FChestLevel = udtDefault.FChestLevel
            udtSetting.FChestWidth = udtDefault.FChestWidth
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString

            udtSetting.BChestLevel = udtDefault.BChestLevel
            udtSetting.BChestWidth = udtDefault.BChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString
            'turn off the hilite for the armhole sewing line
            gbArmholeFlag = False

        End If
    End Sub


    ''' <summary>
    ''' Works like ResetArmShape for the front and back crotch height and width, clearing
    ''' gbCrotchToolFlag instead.
    ''' </summary>
    Friend Sub ResetCrotchShape()
        If gbLoadStyle = False Then
            udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
            udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString

            udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
            udtSetting.BCrotchWidth = udtDefault.BCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString

            'turn off the hilite for the crotch sewing line
            gbCrotchToolFlag = False
        End If
    End Sub

End Module
