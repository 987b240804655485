''' <summary>
''' Routes a change in one named group of style or setting options to the routine that rebuilds that
''' group, using a group-name string and the shared global garment type. SetStyleOptions handles
''' style choices and, for some groups, picks a garment-specific routine from giGarmentType.
''' EnableSettingsByStyle handles combo-style settings such as drops, extensions, stretch and seams
''' without looking at the garment type. Both end by calling UpdateStyle, so the style is refreshed
''' even when the group name matches no case or is left as the empty default. The routines share
''' global state such as giGarmentType, gbLoadStyle, udtStyle, udtStyleText and udtSetting.
''' </summary>
Module modClassicNavigation

    ''' <summary>
    ''' Chooses the routine for sStyleGroup, sometimes narrowed by giGarmentType, then always calls
    ''' UpdateStyle; an unmatched or empty group name changes nothing before that refresh.
    ''' </summary>
    Friend Sub SetStyleOptions(Optional sStyleGroup As String = "")

        Select Case sStyleGroup

            ' For the overall style, each listed garment type resets its own option set; garment
            ' types not listed reset nothing here but still reach ResetStyleName.
            Case "Style"
                Select Case giGarmentType
                    Case 1
                        ' Types 1 and 11 set gbResetShoulderLength before their reset, so the flag
                        ' is already set when the reset runs; types 10, 12, 6, 8 and 9 leave it as
                        ' it was.
                        gbResetShoulderLength = True

                        ResetSloperStyles()
                        EnableSloperControls()

                        ' While a style is being loaded, gbLoadStyle is True and the name on
                        ' udtStyle is not overwritten, so the loaded name survives the reset.
                        If gbLoadStyle = False Then
                            udtStyle.StyleName = udtStyleText.UStyle
                        End If

                    Case 10
                        EnableFoundationControls()
                        ResetFoundationStyles()

                        If gbLoadStyle = False Then
                            udtStyle.StyleName = udtStyleText.UStyle
                        End If

                    Case 11
                        gbResetShoulderLength = True
                        ResetActivewearStyles()

                        If gbLoadStyle = False Then
                            udtStyle.StyleName = udtStyleText.UStyle
                        End If

                    Case 12
                        ResetSwimwearStyles()

                        If gbLoadStyle = False Then
                            udtStyle.StyleName = udtStyleText.UStyle
                        End If

                    ' Types 6 and 8 take the name from LStyle; every other listed type takes it
                    ' from UStyle.
                    Case 6
                        ResetPantStyles()

                        If gbLoadStyle = False Then
                            udtStyle.StyleName = udtStyleText.LStyle
                        End If

                    Case 8
                        ResetSkirtStyles()

                        If gbLoadStyle = False Then
                            udtStyle.StyleName = udtStyleText.LStyle
                        End If

                    Case 9
                        EnableAccessories()

                        If gbLoadStyle = False Then
                            udtStyle.StyleName = udtStyleText.UStyle
                        End If

                End Select

                ' Runs after the garment-type choice, whichever branch was taken or none.
                ResetStyleName(False)

            Case "SleeveTab"
                EnableSleevesTab()

            Case "CollarTab"
                EnableCollarsTab()

            ' PantsTab and PantiesTab have no routine of their own here; selecting them only
            ' triggers the UpdateStyle refresh at the end.
            Case "PantsTab"

            Case "PocketTab"
                EnablePocketsTab()

            Case "PantiesTab"

            ' Only types 12 and 11 have bodice style routines; any other type does nothing for
            ' this group.
            Case "BodiceStyle"
                Select Case giGarmentType
                    Case 12
                        SetSwimwearBodiceStyles()

                    Case 11
                        SetActivewearBodiceStyles()

                End Select

            Case "BDarts"
                SetBackDartStyles()

            Case "BraSeam"
                SetBraSeamOptions()

            Case "BraStyleline"
                SetBraStylelineOptions()

            ' Type 12 has its own back neck routine; every other type uses the general one. FDarts
            ' and FNeck below follow the same split.
            Case "BNeck"
                Select Case giGarmentType
                    Case 12
                        SetSwimwearBackNeckStyles()

                    Case Else
                        SetBackNeckStyles()
                End Select

            Case "CollarStyle"
                SetCollarStyles()

            Case "FDarts"
                Select Case giGarmentType
                    Case 12
                        SetSwimwearDarts()

                    Case Else
                        SetFrontDartStyles()
                End Select

            Case "FNeck"
                Select Case giGarmentType
                    Case 12
                        SetSwimwearFrontNeckStyles()

                    Case Else
                        SetFrontNeckStyles()
                End Select

            Case "HemShape"
                SetActivewearHemShapeOptions()

            Case "HemSweep"
                SetActivewearHemSweepOptions()

            ' Type 8 uses the skirt hem treatment settings; all other types use the general ones.
            Case "HemTreatment"
                Select Case giGarmentType
                    Case 8
                        EnableSkirtHemTreatmentSettings()

                    Case Else
                        EnableHemTreatmentSettings()

                End Select

            ' Sets front and back neck point offsets from the sign of the combo text, which is
            ' compared as a number; its size comes from udtSetting.NeckPoint, not from the text.
            Case "NeckPoint"
                ' A zero selection clears both offsets.
                If cmbNeckPoint.Text = 0 Then
                    udtSetting.FNeckPoint = 0
                    udtSetting.BNeckPoint = 0
                ElseIf cmbNeckPoint.Text > 0 Then
                    udtSetting.FNeckPoint = -udtSetting.NeckPoint
                    udtSetting.BNeckPoint = udtSetting.NeckPoint
                ElseIf cmbNeckPoint.Text < 0 Then
                    udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
                    udtSetting.BNeckPoint = -Math.Abs(udtSetting.NeckPoint)
                End If

            Case "SheathLength"
                SetSheathLengthOptions()

            Case "PantLength"
                SetPantLengthOptions()

            Case "SkirtLength"
                SetSkirtLengthOptions()

            Case "LeotardLegStyle"
                Select Case giGarmentType
                    Case 12
                        SetSwimwearLeotardLegStyleOptions()

                    Case 11
                        SetActivewearLeotardLegStyleOptions()

                End Select

            Case "LowerBraBand"
                SetLowerBraBandOptions()

            Case "LPocket"
                EnableLowerPockets()

            Case "PantStyle"
                SetActivewearPantStyles()

            Case "PantLegStyle"
                EnablePantHemTreatmentByLegStyle()

            Case "PantWaist"
                SetPantWaistlineOptions()

            Case "SkirtWaist"
                SetSkirtWaistlineOptions()

            Case "SkirtStyle"
                EnableActivewearSkirtStyles()

            Case "Skort"
                SetSkortOptions()

            Case "SleeveConvertible"
                SetSleeveConvertible()

            Case "SleeveCuffs"
                SetSleeveCuffStyles()

            Case "SleeveHemShape"
                SetSleeveHemShape()

            Case "SleeveLength"
                SetSleeveLengthOptions()

            Case "SleeveSeam"
                SetSleeveUnderarmStyles()

            Case "SleeveStyle"
                SetSleeveStyles()

            Case "SwimwearPanties"
                SetSwimwearPantyStyleOptions()

            Case "UClosure"
                SetFrontClosureStyles()

            Case "ULength"
                ' Bodice length exists only for types 11 and 12; other types skip it.
                Select Case giGarmentType
                    Case 11
                        SetActivewearBodiceLength()

                    Case 12
                        SetSwimwearBodiceLength()

                End Select

            Case "UpperCup"
                SetUpperCupOptions()

            ' Waist fit options apply only to types 6 and 8; other types leave them unchanged.
            Case "WaistFit"
                Select Case giGarmentType
                    Case 6, 8
                        SetWaistFitOptions()

                End Select

        End Select

        ' Runs after every branch, including empty cases and unmatched names, so the style always
        ' reflects the latest option state.
        Call UpdateStyle()

    End Sub

    ''' <summary>
    ''' Dispatches setting groups by name without checking giGarmentType, then always calls
    ''' UpdateStyle.
    ''' </summary>
    Friend Sub EnableSettingsByStyle(Optional sStyleGroup As String = "")

        Select Case sStyleGroup

            Case "BraStretch"
                ' Make bra stretch percent changes.
                GetBraStretchReduction()

            Case "CbDrop"
                SetComboCbDrop()

            Case "CfDrop"
                SetComboCfDrop()

            Case "CbExtension"
                SetComboCbExtension()

            Case "CfExtension"
                SetComboCfExtension()

            Case "FlapSize"
                SetComboFlapSize()

            Case "Flare"
                SetComboFlare()

            ' HipDepth and RuffleWidth have no routine here; choosing them only leads to the final
            ' UpdateStyle.
            Case "HipDepth"

            Case "SkirtComboLength"
                SetSkirtComboLength()

            Case "PantComboLength"
                SetPantsComboLength()

            Case "SheathComboLength"
                SetSheathComboLength()

            Case "Nursing"
                SetNursingStyleOptions()

            Case "Mastectomy"
                SetMastectomyOptions()

            Case "NeckPoint"
                SetComboNeckPoint()

            Case "NeckWidth"
                SetComboNeckWidth()

            Case "PantYokeDepth"
                SetComboPantsYokeDepth()

            Case "PantyStretch"
                GetPantyStretchReduction()

            Case "PktSize"
                SetComboPocketSize()

            Case "RuffleWidth"

            Case "Seams"
                SetComboSeamAllowance()

            Case "ShoulderHeight"
                SetComboShoulderHeight()

            Case "ShoulderLength"
                SetComboShoulderLength()

            Case "ShoulderPoint"
                SetComboShoulderPoint()

            Case "SleeveLength"
                SetComboSleeveLength()

            Case "SsDrop"
                SetComboSsDrop()

            Case "StretchType"
                GetStretchReduction()

        End Select

        ' Runs for every group name, including the empty default, so a settings change is always
        ' followed by a style refresh.
        Call UpdateStyle()

    End Sub

End Module
