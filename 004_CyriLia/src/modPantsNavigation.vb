''' <summary>
''' Keeps the pants tab of the style form consistent with the chosen lower style. Each routine reads
''' the current choices from udtStyle (numeric codes), udtStyleText (display names) and udtSetting
''' (measurements), enables or disables option buttons and combo boxes, and moves any selection that
''' has just become unavailable to one that is allowed. When a code is changed, its text field and
''' the button at that index in the matching control array (WaistBtns, LClosureBtns,
''' PantLegStyleBtns, HemBtns, PantLengthBtns and others) are updated together, so all three stay in
''' step. The global gbLoadStyle flag is set while a stored style is loading; most routines then
''' keep the stored choices instead of writing defaults, though some style rules still force a
''' value. The routines call one another and each can overwrite what an earlier one set, so the
''' order of calls inside a routine decides the final state.
''' </summary>
Module modPantsNavigation
    ''' <summary>
    ''' Rebuilds the pants options after the lower style changes. EnablePantStyleSettings runs first
    ''' because it turns nearly every control back on; the calls after it mostly switch things off
    ''' or force values, so moving it later would undo them. The style lists below overlap but
    ''' differ. For example, "Leggings" keeps waist fit and lower closures but loses waistlines and
    ''' crotch shape, while "Booty Shorts" keeps waist fit and waistlines but loses closures, crotch
    ''' shape and length options. An exception is passed to GeneralError with this method's name,
    ''' and the remaining steps are skipped.
    ''' </summary>
    Friend Sub ResetPantStyles()
        Try
            EnablePantStyleSettings()
            EnableInitialPantStyleSettings()
            SetPantLegCutByInseamLength()
            EnablePantsLegsByStyle()
            EnablePantHemTreatmentByLegStyle()

            ' A fresh style, one that is not loading, starts with leg darts 0 ("None"), leotard
            ' leg style 1 ("Hip Cut") and a crotch panel. A loaded style keeps its stored values
            ' for all three.
            If Not gbLoadStyle Then
                udtStyle.LDarts = 0
                udtStyleText.LDarts = "None"
                LDartBtns(udtStyle.LDarts).Checked = True
                udtStyle.LeotardLegStyle = 1
                udtStyleText.LeotardLegStyle = "Hip Cut"
                PantyLegBtns(udtStyle.LeotardLegStyle).Checked = True

                udtStyle.CrotchPanel = True
            End If

            ' Only Classic, Princess and Boyfriend may carry a skort panel. For any other style
            ' the box is cleared and udtStyle.SkortPanel is set False, so a skort chosen under a
            ' previous style does not carry over to this one.
            Select Case udtStyleText.LStyle
                Case "Classic", "Princess", "Boyfriend"
                    chkSkort.Enabled = True
                Case Else
                    chkSkort.Enabled = False
                    chkSkort.Checked = False
                    udtStyle.SkortPanel = False
            End Select

            Select Case udtStyleText.LStyle
                Case "Sweat Pants", "Stretch Yoke", "Boxers", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    ' Knit and underwear styles get a fixed waist fit. The control is disabled
                    ' with code 3, which SetPantClosureOptions pairs with "Unfitted".
                    AllFormSettings.EnableWaistFit(False, 3)
                Case Else
                    ' With waistline 2 ("Waistband") the waist fit control is left as it is here;
                    ' SetWaistlineSettings is the routine that disables the fit with code 1 for a
                    ' waistband.
                    If udtStyle.LWaist <> 2 Then
                        AllFormSettings.EnableWaistFit(True, udtDefault.WaistFit)
                    End If
            End Select

            Select Case udtStyleText.LStyle
                Case "Leggings", "Sweat Pants", "Stretch Yoke", "Running Shorts", "Boxers", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    EnableWaistlines(False)
                Case Else
                    EnableWaistlines(True)
            End Select

            Select Case udtStyleText.LStyle
                Case "Sweat Pants", "Stretch Yoke", "Booty Shorts", "Running Shorts", "Boxers", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    EnableLowerClosures(False)
                Case Else
                    EnableLowerClosures(True)
            End Select

            Select Case udtStyleText.LStyle
                Case "Leggings", "Sweat Pants", "Booty Shorts", "Running Shorts", "Boxers", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    AllFormSettings.EnableCrotchShape(False)
                Case Else
                    AllFormSettings.EnableCrotchShape(True)
            End Select

            Select Case udtStyleText.LStyle
                ' Shorts and underwear styles have no length choice or hem treatment. Every other
                ' style gets both re-enabled here. This runs after
                ' EnablePantHemTreatmentByLegStyle, so this call sets the final state of
                ' AllFormSettings.EnableHemTreatment.
                Case "Booty Shorts", "Running Shorts", "Boxers", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    EnablePantLengthOptions(False)
                    AllFormSettings.EnableHemTreatment(False)
                Case Else
                    EnablePantLengthOptions(True)
                    AllFormSettings.EnableHemTreatment(True)
            End Select

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies per-style restrictions after the blanket enabling done by EnablePantStyleSettings.
    ''' It mostly disables controls or forces values for the named styles, so it must run after that
    ''' routine. A style not named in one of these Select blocks keeps whatever the earlier routine
    ''' set.
    ''' </summary>
    Friend Sub EnableInitialPantStyleSettings()
        Try
            Select Case udtStyleText.LStyle
                ' Wild cut is unavailable for these knit and underwear styles. The box is cleared
                ' and disabled and udtStyle.WildCut is zeroed together, so a stored value cannot
                ' stay set while the box is greyed out.
                Case "Sweat Pants", "Stretch Yoke", "Leggings", "Boxers", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    chkWildCut.Checked = False
                    chkWildCut.Enabled = False
                    udtStyle.WildCut = False
            End Select

            Select Case udtStyleText.LStyle
                ' Underwear styles cannot have a pant gusset, so the stored flag is cleared along
                ' with the box.
                Case "Boxers", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    chkPantGusset.Checked = False
                    chkPantGusset.Enabled = False
                    udtStyle.PantGusset = False
            End Select

            Select Case udtStyleText.LStyle
                Case "Princess"
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                Case "Chevron"
                    ' Chevron forbids length options 1 to 3. Any code below 4, including 0, moves
                    ' to 5 ("Pant"); codes 4 and 5 are kept. Example: PantLenOption 2 becomes 5
                    ' and button 5 is checked.
                    PantLengthBtns(1).Enabled = False
                    PantLengthBtns(2).Enabled = False
                    PantLengthBtns(3).Enabled = False
                    If udtStyle.PantLenOption < 4 Then
                        udtStyle.PantLenOption = 5
                        udtStyleText.PantLenOption = "Pant"
                        PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    End If
                    ' Several styles fix the hem move at zero. The combo text and
                    ' udtSetting.PantHemMove are both written so that the displayed and stored
                    ' values agree.
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                Case "Leggings"
                    cmbSsMove.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                    '*** NEW - FILLING IN EMPTY STYLE SPOTS
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                Case "Side Panel"
                    ' Side Panel enables cmbSsDrop and cmbPanelWidth while disabling cmbCfDrop and
                    ' cmbCbDrop. It also forbids leg styles 3 and 5; a current 3 or 5 falls back
                    ' to 1 ("Slim Cut").
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = True
                    cmbPanelWidth.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                    '*** NEW - FILLING IN EMPTY STYLE SPOTS
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0

                    PantLegStyleBtns(3).Enabled = False
                    PantLegStyleBtns(5).Enabled = False
                    Select Case udtStyle.PantLegStyle
                        Case 3, 5
                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                Case "No Sideseam"
                    ' No Sideseam drops waist fit 3, moving it to 1 ("Fitted"), and drops closure
                    ' 4, moving it to 3 ("Back Zipper"). The hip and knee combos are disabled.
                    WaistFitBtns(3).Enabled = False
                    If udtStyle.WaistFit = 3 Then
                        udtStyleText.WaistFit = "Fitted"
                        udtStyle.WaistFit = 1
                        WaistFitBtns(udtStyle.WaistFit).Checked = True
                    End If
                    LClosureBtns(4).Enabled = False
                    If udtStyle.LClosure = 4 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False

                    '*** NEW
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0

                Case "Sweat Pants"
                    ' Sweat Pants resets all three waist drops to 0 through ResetWaistDropCombos.
                    ' Of the three drop combos, only cmbSsDrop stays enabled.
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = True
                    ResetWaistDropCombos(0, 0, 0)
                    cmbPantLength.Enabled = True
                    cmbHemCir.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbLowWaist.Enabled = False
                    '*** NEW
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                Case "Stretch Yoke"
                    ' The yoke depth drives all three waist drops. SSDrop, CFDrop and CBDrop are
                    ' each set to LYokeDepth before the combos are refreshed, and the drop combos
                    ' are then disabled so that the yoke depth is the only input. Example: a yoke
                    ' depth of 6 gives drops of 6, 6 and 6.
                    cmbLYokeDepth.Enabled = True
                    udtSetting.SSDrop = udtSetting.LYokeDepth
                    udtSetting.CFDrop = udtSetting.LYokeDepth
                    udtSetting.CBDrop = udtSetting.LYokeDepth
                    ResetWaistDropCombos(udtSetting.CFDrop, udtSetting.CBDrop, udtSetting.SSDrop)
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbLowWaist.Enabled = False
                Case "Booty Shorts"
                    cmbPantLength.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    '*** NEW
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                Case "Running Shorts"
                    ' Running Shorts re-enables waistline buttons 1 and 3 and turns off the
                    ' length, hem circumference, knee and hip shape controls.
                    WaistBtns(1).Enabled = True
                    WaistBtns(3).Enabled = True
                    cmbPantLength.Enabled = False
                    cmbHemCir.Enabled = False

                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    '*** NEW
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                Case "Boxers"
                    ' Boxers lock almost every shaping control and zero all three waist drops.
                    ' Among the length controls, only cmbPantLength stays enabled.
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbSsMove.Enabled = False
                    ResetWaistDropCombos(0, 0, 0)
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbPantLength.Enabled = True
                    cmbHemCir.Enabled = False
                    cmbPantFlare.Enabled = False
                    cmbCuffWidth.Enabled = False
                    cmbRuffleWidth.Enabled = False
                    cmbGodetHeight.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                    '*** NEW
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                Case "Boyfriend", "No Ss Boyfriend"
                    ' Boyfriend styles drop closure 4. A current 4 becomes 0 ("No Closure"),
                    ' whereas No Sideseam above falls back to 3.
                    cmbHipShape.Enabled = False
                    cmbKneeWidth.Enabled = False
                    '*** NEW
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0

                    '***NEW
                    LClosureBtns(4).Enabled = False
                    If udtStyle.LClosure = 4 Then
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
                Case "Briefs", "Hip Huggers", "Bikinis"
                    ' Briefs, Hip Huggers and Bikinis get the panty leg styles, all three leg dart
                    ' buttons, the crotch panel box and crotch width. Leg button 2 is kept only
                    ' when udtStyleText.PantyStyle is "Briefs"; otherwise a current leg style 2
                    ' becomes 1 ("Hip Cut"). cmbCfDrop is enabled and cmbWaistband is not.
                    AllFormSettings.EnablePantyLegStyles(True)
                    LDartBtns(0).Enabled = True
                    LDartBtns(1).Enabled = True
                    LDartBtns(2).Enabled = True
                    If udtStyleText.PantyStyle <> "Briefs" Then
                        PantyLegBtns(2).Enabled = False
                        If udtStyle.LeotardLegStyle = 2 Then
                            udtStyle.LeotardLegStyle = 1
                            udtStyleText.LeotardLegStyle = "Hip Cut"
                            PantyLegBtns(udtStyle.LeotardLegStyle).Checked = True
                        End If
                    End If
                    chkCrotchPanel.Enabled = True
                    cmbCrotchWidth.Enabled = True
                    cmbWaistband.Enabled = False
                    cmbCfDrop.Enabled = True
                Case "Thong"
                    ' A thong has no panty leg styles, crotch width or crotch panel. Its CfDrop is
                    ' forced to 0 in both the combo text and udtSetting.CFDrop.
                    AllFormSettings.EnablePantyLegStyles(False)
                    cmbCrotchWidth.Enabled = False
                    cmbWaistband.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCfDrop.Text = "0"
                    udtSetting.CFDrop = 0
                    udtStyle.CrotchPanel = False
                    chkCrotchPanel.Checked = False
                Case "String Bikini", "Waist Brief", "Bloomers"
                    ' Same as Thong, except that crotch width stays adjustable.
                    AllFormSettings.EnablePantyLegStyles(False)
                    cmbCrotchWidth.Enabled = True
                    cmbWaistband.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCfDrop.Text = "0"
                    udtSetting.CFDrop = 0
                    udtStyle.CrotchPanel = False
                    chkCrotchPanel.Checked = False

                Case "Tap Pants"
                    ' Tap Pants keep the waistband combo and zero CfDrop, but leave the crotch
                    ' panel flag as it is.
                    AllFormSettings.EnablePantyLegStyles(False)
                    cmbCrotchWidth.Enabled = False
                    cmbWaistband.Enabled = True
                    cmbCfDrop.Enabled = False
                    cmbCfDrop.Text = "0"
                    udtSetting.CFDrop = 0
            End Select
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates waistline, closure and skort choices after the waist fit changes. Fit 1 allows every
    ''' waistline, and a skort only with waistline 2. Fit 2 drops waistline 2, moving it to 1
    ''' ("Casing"), and drops the skort. Any other fit, including 3, also drops waistline 2 and the
    ''' skort but allows closure 0. There is no Try block here, so an exception propagates to the
    ''' caller.
    ''' </summary>
    Friend Sub SetPantsWaistFitOptions()
        Select Case udtStyle.WaistFit
            Case 1
                If udtStyle.LWaist = 2 Then
                    chkSkort.Enabled = True
                Else
                    chkSkort.Enabled = False
                    chkSkort.Checked = False
                    udtStyle.SkortPanel = False
                End If
                WaistBtns(1).Enabled = True
                WaistBtns(2).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(4).Enabled = True
                ' Fits 1 and 2 need a closure: buttons 0 and 15 are disabled, and either code is
                ' replaced by 3 ("Back Zipper").
                LClosureBtns(0).Enabled = False
                LClosureBtns(15).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0, 15
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

                cmbWaistEase.Enabled = True

            Case 2
                chkSkort.Enabled = False
                chkSkort.Checked = False
                udtStyle.SkortPanel = False
                WaistBtns(1).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(4).Enabled = True
                WaistBtns(2).Enabled = False
                LClosureBtns(0).Enabled = False
                LClosureBtns(15).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0, 15
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

                ' Fit 2 cannot use waistline 2, so a waistband falls back to 1 ("Casing").
                Select Case udtStyle.LWaist
                    Case 2
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select
            Case Else
                chkSkort.Enabled = False
                chkSkort.Checked = False
                udtStyle.SkortPanel = False
                LClosureBtns(0).Enabled = True
                WaistBtns(2).Enabled = False
                Select Case udtStyle.LWaist
                    Case 2
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

                ' Closure 15 is offered only with waistline 1 ("Casing") and only for styles
                ' outside this list; otherwise a current 15 becomes 0 ("No Closure"). This matches
                ' SetPantClosureOptions, which forces casing and fit 3 whenever closure 15 is
                ' chosen.
                Select Case udtStyle.LWaist
                    Case 1
                        Select Case udtStyleText.LStyle
                            Case "Contoured", "Side Panel", "No Sideseam", "Palazzo", "Yoked", "Stretch Yoke"
                                LClosureBtns(15).Enabled = False
                                Select Case udtStyle.LClosure
                                    Case 15
                                        udtStyle.LClosure = 0
                                        udtStyleText.LClosure = "No Closure"
                                        LClosureBtns(0).Checked = True
                                End Select
                            Case Else
                                LClosureBtns(15).Enabled = True
                        End Select
                    Case Else
                        LClosureBtns(15).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 15
                                udtStyle.LClosure = 0
                                udtStyleText.LClosure = "No Closure"
                                LClosureBtns(0).Checked = True
                        End Select
                End Select

                ' Waist ease is disabled for fits other than 1 and 2; fit 2 leaves it in whatever
                ' state it was in.
                cmbWaistEase.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Adjusts skort, waist drop, dart position and closure controls after the waistline changes.
    ''' Waist ease and hip depth are re-enabled first, whatever the waistline. A skort needs both
    ''' waistline 2 and the "Classic" style, which is narrower than ResetPantStyles, where Princess
    ''' and Boyfriend also qualify. Any other combination clears udtStyle.SkortPanel.
    ''' </summary>
    Friend Sub SetPantWaistlineOptions()
        Try
            cmbWaistEase.Enabled = True
            cmbHipDepth.Enabled = True

            Select Case udtStyle.LWaist
                Case 2
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                            chkSkort.Enabled = True
                        Case Else
                            chkSkort.Enabled = False
                            chkSkort.Checked = False
                            udtStyle.SkortPanel = False
                    End Select
                Case Else
                    chkSkort.Enabled = False
                    chkSkort.Checked = False
                    udtStyle.SkortPanel = False
            End Select

            ' Waistline 4 only enables the drops. Waistline 2 leaves the drop combos alone and
            ' enables dart positions for the listed shaped styles. Waistlines 1 and 3 enable the
            ' drops and disable dart positions.
            Select Case udtStyle.LWaist
                Case 4
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True

                Case 2
                    Select Case udtStyleText.LStyle
                        Case "Princess", "12 Gore", "Ruched", "Side Panel"
                            cmbFDartPosition.Enabled = True
                            cmbBDartPosition.Enabled = True
                    End Select

                Case 1
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True

                    '*** NEW
                    Select Case udtStyleText.LStyle
                        ' For these styles, closure 4 is not offered with waistline 1; a current 4
                        ' becomes 0 ("No Closure").
                        Case "No Sideseam", "Tap Shorts", "Wrap Shorts", "Booty Shorts", "No Ss Boyfriend", "Leggings", "Side Panel"
                            LClosureBtns(4).Enabled = False
                            If udtStyle.LClosure = 4 Then
                                udtStyle.LClosure = 0
                                udtStyleText.LClosure = "No Closure"
                                LClosureBtns(0).Checked = True
                            End If
                    End Select

                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                Case 3
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
            End Select
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets waist fit and waistline availability from the style alone. The first Select fixes or
    ''' frees the waist fit. The second limits the waistline buttons, and for "Pegged" it always
    ''' ends on waistline 2, even while a style is loading.
    ''' </summary>
    Friend Sub EnablePantWaistlinesByStyle()
        Try
            Select Case udtStyleText.LStyle
                Case "Sweat Pants", "Boxers", "Stretch Yoke", "Tap Shorts", "Wrap Shorts", "Booty Shorts", "Side Placket", "Leggings", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                    AllFormSettings.EnableWaistFit(False, 3)
                Case "Yoked"
                    AllFormSettings.EnableWaistFit(False, 1)
                Case Else
                    ' With waistline 2 the fit control is not touched.
                    If udtStyle.LWaist <> 2 Then AllFormSettings.EnableWaistFit(True, 1)
            End Select

            Select Case udtStyleText.LStyle
                Case "Sweat Pants", "Leggings", "Side Placket", "Stretch Yoke"
                    EnableWaistlines(False)
                Case "Pegged"
                    ' EnableWaistlines(False) moves a fresh style to waistline 1, so the waistband
                    ' assignment must come after it to take effect.
                    EnableWaistlines(False)
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Waistband"
                    WaistBtns(udtStyle.LWaist).Checked = True
                Case "No Sideseam", "Palazzo"
                    EnableWaistlines(True)

                Case "Tap Shorts"
                    ' These shorts have all waistline buttons off after EnableWaistlines(False),
                    ' and the extra lines keep buttons 2 and 4 off as well.
                    EnableWaistlines(False)
                    WaistBtns(2).Enabled = False
                Case "Wrap Shorts", "Booty Shorts"
                    EnableWaistlines(False)
                    WaistBtns(2).Enabled = False
                    WaistBtns(4).Enabled = False
                Case Else
                    EnableWaistlines(True)
            End Select

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the leg style buttons by style. SetJumpsuitPantsOptions uses it for styles that have
    ''' no case of their own; ResetPantStyles uses the similarly named EnablePantsLegsByStyle, whose
    ''' lists differ. For example, Chevron gets no leg choice here but keeps 1, 3 and 5 there. For
    ''' No Sideseam, EnablePantsLegStyle(False) first resets a fresh style to 1, which the check
    ''' below then moves to 2 ("Tapered").
    ''' </summary>
    Friend Sub EnablePantLegsByStyle()

        Select Case udtStyleText.LStyle
            Case "Leggings", "Chevron", "Palazzo", "Sweat Pants", "Contoured", "Pegged", "Briefs", "Tap Shorts", "Boyfriend", "No Ss Boyfriend", "Tiered", "Puzzle", "Wrap Shorts", "Booty Shorts", "Side Placket"
                EnablePantsLegStyle(False)
            Case "Ruched"
                ' Ruched allows every leg style except 5; a current 5 becomes 2 ("Tapered").
                EnablePantsLegStyle(True)
                PantLegStyleBtns(5).Enabled = False
                If udtStyle.PantLegStyle = 5 Then
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End If

            Case "Side Panel"
                ' EnablePantsLegStyle has already set Side Panel to 4 ("Straight"); only buttons
                ' 1, 2 and 4 are then offered.
                EnablePantsLegStyle(False)
                PantLegStyleBtns(1).Enabled = True
                PantLegStyleBtns(2).Enabled = True
                PantLegStyleBtns(4).Enabled = True
            Case "No Sideseam"
                EnablePantsLegStyle(False)
                PantLegStyleBtns(2).Enabled = True
                PantLegStyleBtns(4).Enabled = True
                Select Case udtStyle.PantLegStyle
                    Case 1, 3, 5
                        udtStyle.PantLegStyle = 2
                        udtStyleText.PantLegStyle = "Tapered"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select

            Case Else
                EnablePantsLegStyle(True)

        End Select
    End Sub

    ''' <summary>
    ''' Sets length, leg style and hem options for jumpsuit pants. SetPantLegStyleByInseam runs
    ''' first, so the inseam-based limits are in place before the style cases. EnableLengthOptions,
    ''' EnablePantsLegStyle and EnableHemlineTreatments each set a whole group of buttons, so a case
    ''' that passes True can turn back on a button the inseam check disabled. Styles without a case
    ''' go through EnablePantLegsByStyle.
    ''' </summary>
    Friend Sub SetJumpsuitPantsOptions()
        SetPantLegStyleByInseam()

        Select Case udtStyleText.LStyle
            Case "Puzzle"
                ' Puzzle always uses length option 5 ("Pant"), even if another length is already
                ' chosen. After GetPantLength, the length and hem circumference combos are
                ' refreshed from udtSetting scaled by dUnits. CInt rounds the scaled value to a
                ' whole number, so 41.3 with dUnits 2 gives 82.6 and shows 83.
                EnableLengthOptions(True)
                EnablePantsLegStyle(False)
                EnableHemlineTreatments(True)
                PantLengthBtns(1).Enabled = False
                PantLengthBtns(2).Enabled = False
                PantLengthBtns(3).Enabled = False
                udtStyle.PantLenOption = 5
                udtStyleText.PantLenOption = "Pant"
                PantLengthBtns(udtStyle.PantLenOption).Checked = True
                GetPantLength()
                cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False
            Case "Chevron"
                ' Chevron always ends on leg style 1 ("Slim Cut"), with 2 and 4 disabled. Lengths
                ' 1 to 3 are disabled, and only a length other than 4 or 5 is replaced by 5 and
                ' then recalculated.
                EnableLengthOptions(True)
                EnablePantsLegStyle(True)
                EnableHemlineTreatments(True)
                PantLegStyleBtns(2).Enabled = False
                PantLegStyleBtns(4).Enabled = False
                udtStyle.PantLegStyle = 1
                udtStyleText.PantLegStyle = "Slim Cut"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True

                PantLengthBtns(1).Enabled = False
                PantLengthBtns(2).Enabled = False
                PantLengthBtns(3).Enabled = False
                If Not (udtStyle.PantLenOption = 4) And Not (udtStyle.PantLenOption = 5) Then
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    GetPantLength()
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If
            Case "Tiered"
                ' Tiered follows the same length rule as Chevron but has no leg style choice, no
                ' hem treatments and no knee controls.
                EnableLengthOptions(True)
                EnablePantsLegStyle(False)
                EnableHemlineTreatments(False)
                PantLengthBtns(1).Enabled = False
                PantLengthBtns(2).Enabled = False
                PantLengthBtns(3).Enabled = False
                If Not (udtStyle.PantLenOption = 4) And Not (udtStyle.PantLenOption = 5) Then
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    GetPantLength()
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False
            Case "Ruched"
                EnableLengthOptions(True)
                EnablePantsLegStyle(True)
                EnableHemlineTreatments(False)
                PantLegStyleBtns(5).Enabled = False
                Select Case udtStyle.PantLegStyle
                    Case 5
                        udtStyle.PantLegStyle = 2
                        udtStyleText.PantLegStyle = "Tapered"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select
            Case "Booty Shorts", "Briefs"
                ' Booty Shorts and Briefs turn off the length, leg style and hem groups, together
                ' with the single length, hem circumference, knee and hip shape combos.
                EnableLengthOptions(False)
                EnablePantsLegStyle(False)
                EnableHemlineTreatments(False)
                cmbLength.Enabled = False
                cmbHemCir.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbHipShape.Enabled = False
            Case "Side Panel"
                EnableLengthOptions(True)
                EnablePantsLegStyle(True)
                EnableHemlineTreatments(True)
                PantLegStyleBtns(3).Enabled = False
                PantLegStyleBtns(5).Enabled = False
                Select Case udtStyle.PantLegStyle
                    Case 3, 5
                        udtStyle.PantLegStyle = 1
                        udtStyleText.PantLegStyle = "Slim Cut"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True

                End Select
            Case Else
                EnableLengthOptions(True)
                EnablePantLegsByStyle()
                EnableHemlineTreatments(True)
        End Select
    End Sub

    ''' <summary>
    ''' Applies what a closure choice implies for the waist, then refreshes the waistline and hem
    ''' options. Closure 15 forces waistline 1 ("Casing") and fit 3 ("Unfitted") before
    ''' EnablePantWaistlinesByStyle runs. That routine therefore sees the casing waist and fit 3,
    ''' and through EnableWaistlines it leaves waistline 2 disabled.
    ''' </summary>
    Friend Sub SetPantClosureOptions()
        Select Case udtStyle.LClosure
            Case 15
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Casing"
                WaistBtns(udtStyle.LWaist).Checked = True

                udtStyle.WaistFit = 3
                udtStyleText.WaistFit = "Unfitted"
                WaistFitBtns(3).Checked = True
        End Select

        EnablePantWaistlinesByStyle()

        ' Styles with no hem choices lose hem treatments; every other style gets them from its leg
        ' style through SetHemlinelinesByLegStyle.
        Select Case udtStyleText.LStyle
            Case "Contoured", "Briefs", "Booty Shorts", "Tiered", "Tap Shorts", "Wrap Shorts"
                EnableHemlineTreatments(False)
            Case Else
                SetHemlinelinesByLegStyle()
        End Select
    End Sub

    ''' <summary>
    ''' Sets closure buttons 0, 2, 3 and 4 together (buttons 1 and 15 are not touched) and then
    ''' repairs the selected closure. Three rules run in order, and each can override the last.
    ''' First, disabling on a fresh style selects 0. Second, waistline 1 with closure 0 selects 3
    ''' ("Back Zipper"). Third, the listed styles force 0 or drop closure 2 or 4. The last two rules
    ''' also run while a style is loading. Example: "Boxers" with waistline 1, disabled and not
    ''' loading, goes to 0, then 3, then 0 again.
    ''' </summary>
    Friend Sub EnableLowerClosures(ByVal bEnabled As Boolean)
        LClosureBtns(0).Enabled = bEnabled
        LClosureBtns(2).Enabled = bEnabled
        LClosureBtns(3).Enabled = bEnabled
        LClosureBtns(4).Enabled = bEnabled
        If Not gbLoadStyle And Not bEnabled Then
            udtStyle.LClosure = 0
            udtStyleText.LClosure = "No Closure"
            LClosureBtns(udtStyle.LClosure).Checked = True
        End If

        If udtStyle.LWaist = 1 And udtStyle.LClosure = 0 Then
            udtStyle.LClosure = 3
            udtStyleText.LClosure = "Back Zipper"
            LClosureBtns(udtStyle.LClosure).Checked = True
        End If

        Select Case udtStyleText.LStyle
            Case "Boxers", "Sweat Pants", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                LClosureBtns(udtStyle.LClosure).Checked = True
            Case "Cabana"
                LClosureBtns(2).Enabled = False
                If udtStyle.LClosure = 2 Then
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
            Case "Side Panel", "Leggings", "No Ss Boyfriend"
                LClosureBtns(4).Enabled = False
                If udtStyle.LClosure = 4 Then
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sets leg style buttons 1 to 5 together and always disables the flare combo;
    ''' SetHemlinelinesByLegStyle and EnablePantHemTreatmentByLegStyle turn it back on for leg
    ''' styles 3 and 5. Sweat Pants and Side Panel are always set to 4 ("Straight"), whatever
    ''' bEnabled and gbLoadStyle say. Any other style falls back to 1 ("Slim Cut"), but only when
    ''' the buttons are being disabled on a fresh style.
    ''' </summary>
    Friend Sub EnablePantsLegStyle(ByVal bEnabled As Boolean)
        PantLegStyleBtns(1).Enabled = bEnabled
        PantLegStyleBtns(2).Enabled = bEnabled
        PantLegStyleBtns(4).Enabled = bEnabled
        PantLegStyleBtns(3).Enabled = bEnabled
        PantLegStyleBtns(5).Enabled = bEnabled

        cmbPantFlare.Enabled = False

        Select Case udtStyleText.LStyle
            Case "Sweat Pants", "Side Panel"
                udtStyle.PantLegStyle = 4
                udtStyleText.PantLegStyle = "Straight"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            Case Else
                If Not bEnabled And Not gbLoadStyle Then
                    udtStyle.PantLegStyle = 1
                    udtStyleText.PantLegStyle = "Slim Cut"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Derives the hem, knee, hip and flare controls from udtStyle.PantLegStyle through a series of
    ''' small tables. Example: style 3 gets no hem treatments and no hem circumference, but knee
    ''' width, knee depth and flare are on. Style 4 gets hem treatments but no hem circumference,
    ''' knee or hip controls. A leg style outside 1 to 5 matches neither of the first two tables,
    ''' which leaves the hem treatment buttons and hem circumference as they were.
    ''' </summary>
    Friend Sub SetHemlinelinesByLegStyle()
        Try
            EnableLengthOptions(True)

            Select Case udtStyle.PantLegStyle
                Case 1, 2, 4
                    EnableHemlineTreatments(True)
                Case 3, 5
                    EnableHemlineTreatments(False)
            End Select

            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    cmbHemCir.Enabled = True
                Case 3, 4
                    cmbHemCir.Enabled = False
            End Select

            Select Case udtStyle.PantLegStyle
                Case 1, 3, 5
                    cmbKneeWidth.Enabled = True
                    cmbKneeDepth.Enabled = True
                Case Else
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
            End Select

            If udtStyle.PantLegStyle = 4 Then
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
            Else
                Select Case udtStyleText.LStyle
                    ' Even with a leg that is not straight, hip depth and hip shape stay off for
                    ' the styles listed here.
                    Case "Leggings", "No Sideseam", "Boyfriend", "No Ss Boyfriend", "Palazzo", "Side Placket", "Sweat Pants", "Panel", "Work Out", "Wrap Pants", "Pegged"
                        cmbHipDepth.Enabled = False
                        cmbHipShape.Enabled = False
                    Case Else
                        cmbHipDepth.Enabled = True
                        cmbHipShape.Enabled = True
                End Select
            End If

            cmbPantFlare.Enabled = False
            If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then
                cmbPantFlare.Enabled = True
            End If

            ' For leg styles 1 to 5 the calls above reset the treatment to 0 unless gbLoadStyle is
            ' set, so this check finds 5 only while a style is loading.
            If udtStyle.HemlineTreatment = 5 Then cmbCuffWidth.Enabled = True
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 4
                    ' Princess never offers hem treatments 1 and 5 with leg styles 1, 2 and 4; a
                    ' current 1 or 5 becomes 0 ("None").
                    If udtStyleText.LStyle = "Princess" Then
                        EnableHemlineTreatments(True)

                        '*** CHANGE ***
                        HemBtns(1).Enabled = False
                        HemBtns(5).Enabled = False
                        Select Case udtStyle.HemlineTreatment
                            Case 1, 5
                                udtStyle.HemlineTreatment = 0
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True
                        End Select
                    End If
                Case Else

            End Select

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets hem treatment buttons 0 to 8 as a group and then applies style rules. A seated figure
    ''' always has bEnabled forced False. When no style is loading, the treatment is reset to 0
    ''' ("None") and every detail combo and godet style button is disabled; SetHemlineTreatments
    ''' turns the needed ones back on for each treatment.
    ''' </summary>
    Friend Sub EnableHemlineTreatments(ByVal bEnabled As Boolean)
        Try
            If udtMeas.SeatedFigure Then bEnabled = False
            HemBtns(0).Enabled = bEnabled
            HemBtns(1).Enabled = bEnabled
            HemBtns(2).Enabled = bEnabled
            HemBtns(6).Enabled = bEnabled
            HemBtns(4).Enabled = bEnabled
            HemBtns(5).Enabled = bEnabled
            HemBtns(3).Enabled = bEnabled
            HemBtns(7).Enabled = bEnabled
            HemBtns(8).Enabled = bEnabled

            Select Case udtStyleText.LStyle
                Case "Boyfriend", "No Ss Boyfriend"
                    HemBtns(1).Enabled = False
                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                    End Select
                Case "Sweat Pants"
                    ' Sweat Pants offer only treatments 0, 2 and 8, and these are turned on even
                    ' when bEnabled is False, including for a seated figure.
                    HemBtns(0).Enabled = True
                    HemBtns(2).Enabled = True
                    HemBtns(8).Enabled = True
                    HemBtns(6).Enabled = False
                    HemBtns(1).Enabled = False
                    HemBtns(4).Enabled = False
                    HemBtns(5).Enabled = False
                    HemBtns(7).Enabled = False
                    HemBtns(3).Enabled = False
                Case "Convertible", "Leggings", "No Sideseam", "Side Panel", "Pegged", "Princess", "12 Gore", "Ruched", "Chevron", "Side Placket", "Puzzle"
                    HemBtns(1).Enabled = False
                    HemBtns(5).Enabled = False
                    Select Case udtStyle.HemlineTreatment
                        Case 1, 5
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                    End Select
                Case "Palazzo"
                    ' Palazzo disables every treatment except 0, 3 and 6, which keep the state
                    ' bEnabled gave them. It always resets the treatment to 0, even while a style
                    ' is loading.
                    HemBtns(1).Enabled = False
                    HemBtns(5).Enabled = False
                    HemBtns(2).Enabled = False
                    HemBtns(4).Enabled = False
                    HemBtns(7).Enabled = False
                    HemBtns(8).Enabled = False
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
            End Select

            If Not gbLoadStyle Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
                cmbGodetWidth.Enabled = False
                cmbGodetHeight.Enabled = False
                cmbRuffleWidth.Enabled = False
                cmbCuffWidth.Enabled = False
                cmbRuffleGathers.Enabled = False
                GodetStyleBtns(1).Enabled = False
                GodetStyleBtns(2).Enabled = False
                GodetStyleBtns(3).Enabled = False
            End If
            ' This runs after every other rule, so on leaving this method buttons 1 and 5 are
            ' enabled only for the "Bodysuit" upper style.
            If udtStyleText.UStyle <> "Bodysuit" Then
                HemBtns(1).Enabled = False
                HemBtns(5).Enabled = False
            End If
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets waistline buttons 1 to 4 together. Disabling on a fresh style selects 1 ("Casing").
    ''' Waist fits 2 and 3 never allow waistline 2: it is disabled and a current 2 moves to 1, even
    ''' while a style is loading. With any other fit, the method returns with the buttons as set
    ''' above.
    ''' </summary>
    Friend Sub EnableWaistlines(ByVal bEnabled As Boolean)
        WaistBtns(2).Enabled = bEnabled
        WaistBtns(1).Enabled = bEnabled
        WaistBtns(4).Enabled = bEnabled
        WaistBtns(3).Enabled = bEnabled

        If Not gbLoadStyle And Not bEnabled Then
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Casing"
            WaistBtns(udtStyle.LWaist).Checked = True
        End If

        Select Case udtStyle.WaistFit
            Case 2, 3
                WaistBtns(2).Enabled = False
                If udtStyle.LWaist = 2 Then
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Casing"
                    WaistBtns(udtStyle.LWaist).Checked = True
                End If
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Limits leg styles by comparing the finished length with the knee and the inseam. If the
    ''' length is no more than 5 past KneeDepth minus gdCrotchDepth, styles 1 and 3 are disabled and
    ''' either one moves to 2 ("Tapered"). Example: KneeDepth 60 and gdCrotchDepth 28 give a limit
    ''' of 37; lengths 35 and 37 disable them, and 38 does not.
    ''' </summary>
    Friend Sub SetPantLegStyleByInseam()
        ' Added July 2001
        If udtSetting.PantsFinLength <= (udtSetting.KneeDepth - gdCrotchDepth) + 5 Then
            PantLegStyleBtns(1).Enabled = False
            PantLegStyleBtns(3).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 1, 3
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                Case Else
            End Select
        Else
            ' Above the knee limit, styles 1 and 3 are re-enabled only for styles outside this
            ' list. The listed styles keep the leg limits set by their own routines.
            Select Case udtStyleText.LStyle
                Case "Leggings", "Chevron", "Palazzo", "Sweat Pants", "Contoured", "Pegged", "Briefs", "Side Panel", "Tap Shorts", "Boyfriend", "No Ss Boyfriend", "Tiered", "Wrap Shorts", "Booty Shorts", "Puzzle"
                    '   Do Nothing

                Case Else
                    PantLegStyleBtns(1).Enabled = True
                    PantLegStyleBtns(3).Enabled = True
            End Select

        End If

        ' A length more than 3 short of giInseam cannot have leg style 5 or hem button 1. Style 5
        ' moves to 2, and a treatment whose text is "Stirrups" becomes 0 ("None"). Example:
        ' giInseam 78 gives 75, so length 74 triggers this and 75 does not. Otherwise, hem button
        ' 1 is re-enabled only for leg styles 1 and 2 on a figure that is not seated.
        If udtSetting.PantsFinLength < (giInseam - 3) Then
            PantLegStyleBtns(5).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 5
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
            HemBtns(1).Enabled = False
            If udtStyleText.HemlineTreatment = "Stirrups" Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If
        Else
            Select Case udtStyle.PantLegStyle
                Case 1, 2
                    If Not udtMeas.SeatedFigure Then HemBtns(1).Enabled = True
            End Select
            PantLegStyleBtns(5).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the skort panel flag. The wrap shape control follows the flag. A skort forces
    ''' waistline 2 ("Waistband") and disables the waistline and hem treatment groups. The waistband
    ''' is assigned after EnableWaistlines(False), which would otherwise leave a fresh style on
    ''' waistline 1. Without a skort both groups are re-enabled. In either case the wrap shape is
    ''' reset to 1 ("Straight").
    ''' </summary>
    Friend Sub SetSkortOptions()
        Call AllFormSettings.EnableSkirtWrapShape(udtStyle.SkortPanel)
        If udtStyle.SkortPanel Then
            EnableWaistlines(False)
            EnableHemlineTreatments(False)
            udtStyle.LWaist = 2
            udtStyleText.LWaistline = "Waistband"
            WaistBtns(2).Checked = True
        Else
            EnableWaistlines(True)
            EnableHemlineTreatments(True)
        End If

        udtStyle.SkirtWrapShape = 1
        udtStyleText.SkirtWrapShape = "Straight"
        WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
    End Sub

    ''' <summary>
    ''' Reads the length combo back into udtSetting.PantsFinLength, then enables the controls the
    ''' chosen hem treatment needs. The display value is divided by udtGlobal.dUnits and rounded by
    ''' CInt, which rounds halves to even: with dUnits 2, "151" gives 75.5 and stores 76, while
    ''' "149" gives 74.5 and stores 74. Text that is not numeric makes CInt throw; GeneralError
    ''' reports it and no control is changed.
    ''' </summary>
    Friend Sub SetHemlineTreatments()
        Try
            udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)

            ' All detail combos and godet style buttons start disabled and hem circumference
            ' starts enabled; each case then turns on only what its treatment uses.
            cmbGodetWidth.Enabled = False
            cmbGodetHeight.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbCuffWidth.Enabled = False
            cmbRuffleGathers.Enabled = False

            cmbHemCir.Enabled = True
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False

            Select Case udtStyle.HemlineTreatment
                Case 1  'Underline
                    ' Treatment 1 fixes the length option at 5 ("Pant") and replaces leg styles 3,
                    ' 4 and 5 with 1 ("Slim Cut"). SetPantLengthOptions runs after those changes
                    ' so that it sees them, and hem circumference is disabled after that call, so
                    ' this line sets its final state here.
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    '*** CHANGE 7/12/2004
                    Select Case udtStyle.PantLegStyle
                        Case 3, 4, 5
                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                    SetPantLengthOptions()

                    cmbHemCir.Enabled = False
                Case 2  'Cuff
                    ' A cuff width of 0 is replaced by 1 before display. The combo shows the
                    ' stored width times dUnits, rounded to udtGlobal.RoundUnits decimals; a width
                    ' of 1 with dUnits 2 shows 2.
                    cmbCuffWidth.Enabled = True
                    If udtSetting.PantCuffWidth = 0 Then
                        udtSetting.PantCuffWidth = 1
                    End If
                    cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 6  'Godet
                    ' Godet enables its three style buttons and both size combos. A zero height
                    ' defaults to 5 and a zero width to 3.
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True

                    '*** NEW *** CHANGE
                    cmbGodetWidth.Enabled = True
                    cmbGodetHeight.Enabled = True
                    If udtSetting.GodetHeight = 0 Then
                        udtSetting.GodetHeight = 5
                    End If
                    If udtSetting.GodetWidth = 0 Then
                        udtSetting.GodetWidth = 3
                    End If
                    cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 4  '*** Case added 11/11/2003
                    '*** Pleating
                    cmbRuffleWidth.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                    End If
                    cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 5
                    '*** WildWindow 7/6/2004
                    cmbCuffWidth.Enabled = True
                    If udtSetting.PantCuffWidth = 0 Then
                        udtSetting.PantCuffWidth = 1
                    End If
                    cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 3  'Ruffle
                    ' Ruffle enables both width and gathers. Unlike the other cases, the width
                    ' text is refreshed only when the zero default is applied, so a non-zero width
                    ' keeps whatever the combo already shows.
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                Case 7, 8
                    ' Treatments 7 and 8 enable only the ruffle width combo, without applying a
                    ' default.
                    cmbRuffleWidth.Enabled = True
                    '*** No other menu if hem, elastic

            End Select
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets giComponentFlag to 5, then limits the activewear pant styles, but only when the upper
    ''' style is "Bodysuit". A bodysuit with ULength 0 that has front or back darts allows no
    ''' activewear styles and is forced to style 1 ("Classic"). Without darts, styles 2 and 5 are
    ''' withheld and fall back to 1. Pant style 7 never gets a gusset, and only "Classic" offers hem
    ''' button 1. For other upper styles only giComponentFlag changes.
    ''' </summary>
    Friend Sub EnableActivewearPantsTab()
        giComponentFlag = 5
        If udtStyleText.UStyle = "Bodysuit" Then
            If udtStyle.ULength = 0 Then
                If udtStyle.FDarts > 0 Or udtStyle.BDarts > 0 Then
                    AllFormSettings.EnableActivewearPantStyles(False)

                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Classic"
                    PantStyleBtns(udtStyle.LStyle).Checked = True
                Else
                    AllFormSettings.EnableActivewearPantStyles(True)
                    PantStyleBtns(2).Enabled = False
                    PantStyleBtns(5).Enabled = False
                    If udtStyle.LStyle = 2 Or udtStyle.LStyle = 5 Then
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Classic"
                        PantStyleBtns(udtStyle.LStyle).Checked = True
                    End If
                End If
            Else
                AllFormSettings.EnableActivewearPantStyles(True)
            End If

            '*** Make sure gusset is disabled.
            If udtStyle.LStyle = 7 Then
                chkPantGusset.Enabled = False
                chkPantGusset.Checked = False
                udtStyle.PantGusset = False
            Else
                chkPantGusset.Enabled = True
            End If

            If udtStyleText.LStyle = "Classic" Then
                HemBtns(0).Enabled = True
                HemBtns(1).Enabled = True
            Else
                HemBtns(1).Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the pants tab to its broad defaults before the style rules narrow it. A crotch cut
    ''' of 0 becomes 1. Crotch width, the crotch panel and the leg darts are turned off, most
    ''' measurement combos are enabled, and flare and the hem detail combos start off. A fresh style
    ''' takes its waist drops, side seam move and hem move from udtDefault; a loaded style keeps its
    ''' own values, but they are still redisplayed.
    ''' </summary>
    Friend Sub EnablePantStyleSettings()
        If udtStyle.CrotchCut = 0 Then udtStyle.CrotchCut = 1
        cmbCrotchWidth.Enabled = False
        chkCrotchPanel.Enabled = False
        LDartBtns(0).Enabled = False
        LDartBtns(1).Enabled = False
        LDartBtns(2).Enabled = False
        cmbCfDrop.Enabled = True
        cmbCbDrop.Enabled = True
        cmbSsDrop.Enabled = True
        If Not gbLoadStyle Then
            ResetWaistDropCombos(udtDefault.CFDrop, udtDefault.CBDrop, udtDefault.SSDrop)
        End If

        cmbSsMove.Enabled = True
        If Not gbLoadStyle Then
            udtSetting.SSMove = udtDefault.SSMove
        End If
        ' The combo shows the stored value times dUnits, rounded to RoundUnits decimals; SSMove
        ' 1.5 with dUnits 2 shows 3.
        cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        cmbPantHemMove.Enabled = True
        If Not gbLoadStyle Then
            udtSetting.PantHemMove = udtDefault.PantHemMove
        End If
        cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        ' A loaded style keeps its skort panel; ResetPantStyles enables the box for its styles.
        chkSkort.Enabled = False
        If Not gbLoadStyle Then
            chkSkort.Checked = False
            udtStyle.SkortPanel = False
        End If

        chkWildCut.Enabled = True

        chkPantGusset.Enabled = True
        cmbHemWidth.Enabled = True

        cmbWaistEase.Enabled = True
        cmbHipEase.Enabled = True
        cmbCrotchEase.Enabled = True
        cmbLowWaist.Enabled = True
        cmbHipDepth.Enabled = True
        cmbHipShape.Enabled = True
        cmbFCrotchExt.Enabled = True
        cmbBCrotchExt.Enabled = True
        cmbPantLength.Enabled = True
        cmbHemCir.Enabled = True
        cmbKneeDepth.Enabled = True
        cmbKneeWidth.Enabled = True
        cmbCbDrop.Enabled = True
        cmbSsDrop.Enabled = True
        cmbSsMove.Enabled = True
        cmbPantFlare.Enabled = False
        cmbCuffWidth.Enabled = False
        cmbRuffleWidth.Enabled = False
        cmbGodetHeight.Enabled = False
        cmbGodetWidth.Enabled = False
        cmbPanelWidth.Enabled = False
        cmbLYokeDepth.Enabled = False
        Select Case udtStyleText.LStyle
            ' Shorts and underwear styles lose their length, hem, knee, hip, low waist and crotch
            ' extension controls, as well as side seam move.
            Case "Boxers", "Running Shorts", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                cmbPantLength.Enabled = False
                cmbHemCir.Enabled = False
                cmbPantHemMove.Enabled = False
                cmbHemWidth.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbLowWaist.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbSsMove.Enabled = False
            Case Else
        End Select

        Select Case udtStyleText.LStyle
            ' Underwear styles also lose hip ease, crotch ease, cmbCbDrop and cmbSsDrop; cmbCfDrop
            ' stays enabled for EnableInitialPantStyleSettings to decide.
            Case "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                cmbHipEase.Enabled = False
                cmbCrotchEase.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Applies the same two length thresholds as SetPantLegStyleByInseam, with two differences.
    ''' Above the knee limit it re-enables styles 1 and 3 for every style, and above the inseam
    ''' limit it re-enables hem button 1 for any leg style on a figure that is not seated.
    ''' ResetPantStyles calls this version, before EnablePantsLegsByStyle sets the leg buttons by
    ''' style.
    ''' </summary>
    Friend Sub SetPantLegCutByInseamLength()
        '*** NEW July 2001
        If udtSetting.PantsFinLength <= (udtSetting.KneeDepth - gdCrotchDepth) + 5 Then
            PantLegStyleBtns(1).Enabled = False
            PantLegStyleBtns(3).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 1, 3
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                Case Else
            End Select
        Else
            PantLegStyleBtns(1).Enabled = True
            PantLegStyleBtns(3).Enabled = True
        End If

        If udtSetting.PantsFinLength < (giInseam - 3) Then
            PantLegStyleBtns(5).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 5
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
            HemBtns(1).Enabled = False
            If udtStyleText.HemlineTreatment = "Stirrups" Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If
        Else
            If Not udtMeas.SeatedFigure Then HemBtns(1).Enabled = True
            PantLegStyleBtns(5).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the hem, flare, knee and length controls from the leg style code. The hem move is
    ''' always zeroed and disabled first, in both the combo and udtSetting. Shorts and underwear
    ''' styles stop there. For other styles, leg styles 1 and 2 get hem treatments (unless a skort
    ''' panel is set) and hem circumference. Style 3 is a flare without hem treatment or hem
    ''' circumference. Style 4 gets hem treatments without hem circumference or knee width. Style 5
    ''' gets flare, hem circumference and knee width. A leg style outside 1 to 5 changes nothing
    ''' further.
    ''' </summary>
    Friend Sub EnablePantHemTreatmentByLegStyle()
        Try
            cmbPantFlare.Enabled = False
            cmbCuffWidth.Enabled = False
            cmbPantHemMove.Enabled = False
            cmbPantHemMove.Text = "0"
            udtSetting.PantHemMove = 0

            Select Case udtStyleText.LStyle
                Case "Boxers", "Running Shorts", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                Case Else
                    Select Case udtStyle.PantLegStyle
                        Case 1, 2
                            If Not udtStyle.SkortPanel Then AllFormSettings.EnableHemTreatment(True)
                            cmbPantLength.Enabled = True
                            cmbHemCir.Enabled = True

                            '*** NEW July 2001
                            If udtStyle.PantLegStyle = 4 Or udtStyle.PantLegStyle = 2 Then
                                cmbKneeWidth.Enabled = False
                            End If

                            '*** WildWindow 7/6/2004
                            If udtStyle.HemlineTreatment = 5 Then cmbCuffWidth.Enabled = True

                        Case 3
                            AllFormSettings.EnableHemTreatment(False)
                            cmbPantFlare.Enabled = True
                            cmbPantLength.Enabled = True
                            cmbHemCir.Enabled = False
                            cmbKneeWidth.Enabled = True
                            ' A zero flare defaults to 5 and is shown scaled by dUnits, without
                            ' rounding; a flare that is not zero leaves the combo text as it is.
                            If udtSetting.PantFlare = 0 Then
                                udtSetting.PantFlare = 5
                                cmbPantFlare.Text = CDbl(udtSetting.PantFlare * udtGlobal.dUnits).ToString
                            End If

                        Case 4
                            If Not udtStyle.SkortPanel Then AllFormSettings.EnableHemTreatment(True)
                            Select Case udtStyleText.LStyle
                                ' No Sideseam and Princess lose both treatments 1 and 5, while
                                ' other styles lose only 1. A current choice that is no longer
                                ' offered becomes 0 ("None").
                                Case "No Sideseam", "Princess"
                                    '*** NEW - Added Princess back in to disable HemlineUnderline
                                    HemBtns(1).Enabled = False
                                    HemBtns(5).Enabled = False
                                    Select Case udtStyle.HemlineTreatment
                                        Case 1, 5
                                            udtStyle.HemlineTreatment = 0
                                            udtStyleText.HemlineTreatment = "None"
                                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                                    End Select
                                Case Else
                                    HemBtns(1).Enabled = False
                                    If udtStyle.HemlineTreatment = 1 Then
                                        udtStyle.HemlineTreatment = 0
                                        udtStyleText.HemlineTreatment = "None"
                                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                                    End If
                            End Select

                            '*** WildWindow 7/6/2004
                            If udtStyle.HemlineTreatment = 5 Then cmbCuffWidth.Enabled = True
                            cmbPantLength.Enabled = True
                            cmbHemCir.Enabled = False
                            cmbKneeWidth.Enabled = False

                        Case 5
                            ' Style 5 enables flare without the zero default that style 3 applies.
                            AllFormSettings.EnableHemTreatment(False)
                            cmbPantFlare.Enabled = True
                            cmbPantLength.Enabled = True
                            cmbHemCir.Enabled = True
                            cmbKneeWidth.Enabled = True

                    End Select
            End Select

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the leg style buttons for each lower style when ResetPantStyles runs. Underwear, shorts
    ''' and the boyfriend styles get no leg choice, which on a fresh style means 1 ("Slim Cut")
    ''' through EnablePantsLegStyle. No Sideseam allows only 2 and 4, and Chevron only 1, 3 and 5; a
    ''' forbidden choice moves to 2 or 1 respectively. Sweat Pants always ends on 4 ("Straight").
    ''' </summary>
    Friend Sub EnablePantsLegsByStyle()
        Select Case udtStyleText.LStyle
            Case "Leggings", "Booty Shorts", "Running Shorts", "Boxers", "Boyfriend", "No Ss Boyfriend", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                EnablePantsLegStyle(False)
            Case "No Sideseam"
                EnablePantsLegStyle(True)
                PantLegStyleBtns(1).Enabled = False
                PantLegStyleBtns(3).Enabled = False
                PantLegStyleBtns(5).Enabled = False
                Select Case udtStyle.PantLegStyle
                    Case 1, 3, 5
                        udtStyle.PantLegStyle = 2
                        udtStyleText.PantLegStyle = "Tapered"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select
            Case "Chevron"
                EnablePantsLegStyle(True)
                PantLegStyleBtns(2).Enabled = False
                PantLegStyleBtns(4).Enabled = False
                Select Case udtStyle.PantLegStyle
                    Case 2, 4
                        udtStyle.PantLegStyle = 1
                        udtStyleText.PantLegStyle = "Slim Cut"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select
            Case "Side Panel"
                ' EnablePantsLegStyle has already set Side Panel to 4 ("Straight"); buttons 3 and
                ' 5 are then disabled.
                EnablePantsLegStyle(True)
                PantLegStyleBtns(3).Enabled = False
                PantLegStyleBtns(5).Enabled = False
                Select Case udtStyle.PantLegStyle
                    Case 3, 5
                        udtStyle.PantLegStyle = 2
                        udtStyleText.PantLegStyle = "Tapered"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select
            Case "Sweat Pants"
                EnablePantsLegStyle(False)
                udtStyle.PantLegStyle = 4
                udtStyleText.PantLegStyle = "Straight"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            Case Else
                EnablePantsLegStyle(True)
        End Select
    End Sub

    ''' <summary>
    ''' Updates waist fit and closures after the waistline changes. A waistband fixes the fit at 1,
    ''' "One Seam" fixes it at 3, and every other case frees it with 1. Closure 0 is not offered
    ''' with a waistband or with fit 1, so a current 0 moves to 3 ("Back Zipper"). The style cases
    ''' at the end override these choices for "One Seam" and "Cabana".
    ''' </summary>
    Friend Sub SetWaistlineSettings()
        Try
            If udtStyle.LWaist = 2 Then
                AllFormSettings.EnableWaistFit(False, 1)
            Else
                Select Case udtStyleText.LStyle
                    Case "One Seam"
                        AllFormSettings.EnableWaistFit(False, 3)
                    Case Else
                        AllFormSettings.EnableWaistFit(True, 1)
                End Select
            End If

            Select Case udtStyle.LWaist
                Case 2
                    LClosureBtns(0).Enabled = False
                    If udtStyle.LClosure = 0 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
                Case Else
                    If udtStyle.WaistFit = 1 Then
                        LClosureBtns(0).Enabled = False
                        If udtStyle.LClosure = 0 Then
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                        End If
                    Else
                        LClosureBtns(0).Enabled = True
                    End If
            End Select

            Select Case udtStyleText.LStyle
                Case "One Seam"
                    ' One Seam disables closures through EnableLowerClosures, then picks 3 for a
                    ' waistband and 0 otherwise. It writes after that call so that its own choice
                    ' stands.
                    EnableLowerClosures(False)
                    If udtStyle.LWaist = 2 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Back Zipper"
                    Else
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                    End If
                    LClosureBtns(udtStyle.LClosure).Checked = True
                Case "Cabana"
                    ' Cabana with a waistband is handled like One Seam. Without a waistband it
                    ' allows the closures except button 2.
                    If udtStyle.LWaist = 2 Then
                        EnableLowerClosures(False)
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    Else
                        EnableLowerClosures(True)
                        LClosureBtns(2).Enabled = False
                    End If
            End Select
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
