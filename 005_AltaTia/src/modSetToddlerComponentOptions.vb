''' <summary>
''' Toddler garment choices are turned into shared style state and into which form controls are
''' enabled. Each routine reads a selection from udtStyle (numeric codes) or udtStyleText (names),
''' writes dependent fields back to those structures and to udtSetting, and enables, disables or
''' checks controls to match. Closure codes are written together with their text names, and whenever
''' the upper closure changes, the UClosureBtns entry at the new code is checked. Values typed in
''' the boxes are divided by udtGlobal.dUnits before storing, and stored values are multiplied by it
''' before showing.
''' </summary>
Module modSetToddlerComponentOptions

    Friend Sub SetToddlerSkirtStyles()

        ' NumTiers goes back to 1 on every call, whatever lower style follows.
        udtStyle.NumTiers = 1

        ' Only the Skirt upper style gets waistline options here; other upper styles leave them as
        ' they are.
        Select Case udtStyleText.UStyle
            Case "Skirt"
                EnableToddlerSkirtWaistlinesByStyle()
        End Select

        EnableToddlerPleatsByStyle()

        If udtStyleText.LStyle = "Yoked" Then
            EnableToddlerSkirtYokeStyles(True)
        Else
            EnableToddlerSkirtYokeStyles(False)
        End If

        Select Case udtStyleText.LStyle
            Case "Straight", "Gored"
                EnableToddlerHemlineSweep(True)
            Case Else
                EnableToddlerHemlineSweep(False)
        End Select


        ' Tiered and Flounced turn closure choice off, and every other lower style turns it back
        ' on.
        Select Case udtStyleText.LStyle
            Case "Tiered", "Flounced"
                EnableToddlerClosures(False)
            Case Else
                EnableToddlerClosures(True)
        End Select


        Select Case udtStyleText.LStyle

            Case "Straight", "Gored"

                EnableToddlerHemTreatment(True)

            Case "Gathered"

                EnableToddlerHemTreatment(True)

                ' A zero gather amount is seeded with 2 in stored units and shown converted; with
                ' dUnits 1.5 and RoundUnits 0 the box reads 3. A nonzero amount is kept.
                If udtSetting.SkirtGathers = 0 Then
                    udtSetting.SkirtGathers = 2
                    cmbSkirtGathers.Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End If
                cmbSkirtGathers.Enabled = True

            Case "Yoked"

                ' Yoked starts on yoke code 1, named Gathered, and the SkirtYokeBtns entry at that
                ' code is checked so button, code and name agree.
                udtStyle.LYoke = 1

                udtStyleText.LYoke = "Gathered"

                SkirtYokeBtns(udtStyle.LYoke).Checked = True

            ' Hem treatment is left unchanged for Yoked and for any style not listed.
            Case "Circle", "Handkerchief", "Tiered", "Flounced"

                EnableToddlerHemTreatment(False)

        End Select

    End Sub

    Friend Sub SetToddlerPantWaistOptions()

        Try

            ' Waist ease is disabled first, so only waist code 1 ends with it enabled.
            cmbWaistEase.Enabled = False

            Select Case udtStyle.LWaist

                Case 1

                    udtStyle.WaistFit = 1

                    cmbWaistEase.Enabled = True

                    ' Both zipper buttons are re-enabled here because waist code 4 disables them.
                    ' Both closures then move to code 3, Front Zipper.
                    UClosureBtns(3).Enabled = True
                    UClosureBtns(4).Enabled = True

                    'Change Upper Closure from Back to Front
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"

                    udtStyle.LClosure = 3
                    udtStyleText.LClosure = "Front Zipper"

                    UClosureBtns(udtStyle.UClosure).Checked = True

                Case 4

                    udtStyle.WaistFit = 3

                    ' Code 4 disables the zipper buttons but still selects Front Zipper through
                    ' the code and the checked button.
                    UClosureBtns(3).Enabled = False
                    UClosureBtns(4).Enabled = False

                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"

                    udtStyle.LClosure = 3
                    udtStyleText.LClosure = "Front Zipper"

                    UClosureBtns(udtStyle.UClosure).Checked = True

                ' These waist codes pass closure availability to the helper and set WaistFit 3
                ' without touching the closure fields.
                Case 3, 10, 12

                    EnableToddlerClosures(False)

                    udtStyle.WaistFit = 3

                Case 2


            End Select


        Catch ex As Exception

            ' Any exception is reported to GeneralError under this method's name, and the
            ' remaining steps are skipped.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    Friend Sub SetToddlerSkirtWaistOptions()

        Try

            cmbWaistEase.Enabled = False

            Select Case udtStyle.LWaist

                Case 1

                    udtStyle.WaistFit = 1

                    cmbWaistEase.Enabled = True

                    ' With waist code 1, Tiered and Flounced force a back zipper on both closures.
                    ' Every other lower style gets buttons 1, 3 and 4 enabled and a front zipper.
                    Select Case udtStyleText.LStyle
                        Case "Tiered", "Flounced"
                            'Set Upper Closure to Back Zipper
                            udtStyle.UClosure = 4
                            udtStyleText.UClosure = "Back Zipper"
                            UClosureBtns(udtStyle.UClosure).Checked = True

                            'Sets Lower closure to back zipper
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else

                            UClosureBtns(1).Enabled = True

                            UClosureBtns(3).Enabled = True
                            UClosureBtns(4).Enabled = True

                            'Change Upper Closure from Back to Front
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Front Zipper"

                            UClosureBtns(udtStyle.UClosure).Checked = True

                            'Change Lower Closure to Front
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                Case 4

                    EnableToddlerClosures(False)

                    udtStyle.WaistFit = 3

                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"
                    UClosureBtns(udtStyle.UClosure).Checked = True

                    udtStyle.LClosure = 3
                    udtStyleText.LClosure = "Front Zipper"

                Case 3, 10, 12

                    ' These codes clear all three closures to code 0, No Closure, and check button
                    ' 0 so the form matches.
                    EnableToddlerClosures(False)

                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"

                    UClosureBtns(udtStyle.UClosure).Checked = True

                    'Set Lower Closures to No Closure
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    udtStyle.WaistFit = 3


                Case 2


            End Select

        Catch ex As Exception

            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    Friend Sub SetToddlerSkirtYokeOptions()

        ' A yoked skirt turns off hemline sweep and hem treatment before the yoke type is
        ' examined.
        EnableToddlerHemlineSweep(False)
        EnableToddlerHemTreatment(False)


        Select Case udtStyleText.LYoke
            Case "Gathered"
                EnableToddlerClosures(True)
                cmbSkirtGathers.Enabled = True
            ' Circle and Handkerchief yokes disable closure choice and fix both closures at code
            ' 4, Back Zipper. Any other yoke name leaves closures untouched.
            Case "Circle", "Handkerchief"
                EnableToddlerClosures(False)
                'Set Upper and Lower Closures To Back Zipper
                udtStyle.UClosure = 4
                udtStyleText.UClosure = "Back Zipper"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"

                UClosureBtns(udtStyle.UClosure).Checked = True
            Case Else

        End Select

    End Sub

    Friend Sub SetToddlerPantLegStyles()

        ' Flare is enabled only for leg code 3 and hem circumference only for code 1; the knee
        ' boxes are enabled for 1 and 3, and code 4 turns all four off. Other codes leave the
        ' controls as they were.
        Select Case udtStyle.PantLegStyle

            Case 1
                EnableToddlerHemTreatment(True)
                cmbFlare.Enabled = False
                cmbHemCir.Enabled = True
                cmbKneeDepth.Enabled = True
                cmbKneeWidth.Enabled = True

            Case 3
                EnableToddlerHemTreatment(False)
                cmbFlare.Enabled = True
                cmbHemCir.Enabled = False
                cmbKneeDepth.Enabled = True
                cmbKneeWidth.Enabled = True

            Case 4
                EnableToddlerHemTreatment(True)
                cmbHemCir.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbFlare.Enabled = False

        End Select

    End Sub

    Friend Sub SetToddlerClosureOptions()

        ' The upper closure code sets LClosure and the BClosure pair, and cmbButton ends enabled
        ' only for codes 1 and 6. An unlisted code leaves all of these unchanged.
        Select Case udtStyle.UClosure

            Case 0

                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                cmbButton.Enabled = False

            Case 1

                udtStyle.LClosure = 1
                udtStyleText.LClosure = "Front Button"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                cmbButton.Enabled = True

            Case 3

                udtStyle.LClosure = 3
                udtStyleText.LClosure = "Front Zipper"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                cmbButton.Enabled = False

            Case 6

                ' For code 6 the lower closure copies the upper closure's name, while BClosure
                ' becomes code 3 named Back Button.
                udtStyle.BClosure = 3
                udtStyleText.BClosure = "Back Button"
                udtStyle.LClosure = 6
                udtStyleText.LClosure = udtStyleText.UClosure
                cmbButton.Enabled = True

            Case 4

                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
                cmbButton.Enabled = False

        End Select

        ' Pleat options are worked out again after the closure fields change.
        EnableToddlerPleatsByStyle()

    End Sub

    Friend Sub SetToddlerHemTreatmentOptions()

        ' Hem width is reset to the general seam allowance on every call, before the treatment is
        ' examined.
        udtSetting.HemWidth = udtSetting.SeamAll

        ' All three treatment boxes are disabled first, so each case only enables the ones it
        ' uses.
        cmbFootLength.Enabled = False
        cmbRuffleGathers.Enabled = False
        cmbRuffleWidth.Enabled = False

        Select Case udtStyle.HemlineTreatment

            Case 0

                ' Only treatment 0 clears the ruffle width; unlisted treatments keep the previous
                ' value.
                udtSetting.RuffleWidth = 0

            Case 1

                cmbRuffleGathers.Enabled = True
                cmbRuffleWidth.Enabled = True
                ' The box text is converted to a number and divided by dUnits; empty or
                ' non-numeric text throws here.
                udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits

            Case 2, 8

                cmbRuffleWidth.Enabled = True
                udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits

            Case 12

                cmbFootLength.Enabled = True

        End Select

        If udtStyle.HemlineTreatment > 0 Then

            Select Case udtStyleText.UStyle
                Case "Classic Pants", "Jeans", "Culottes", "Skort", "Sweat Pants", "Panel Pants", _
                    "Playsuit", "Overalls"
                    ' CDbl keeps the decimal part of the text before dividing, so "20.6" stays
                    ' 20.6. Empty or non-numeric text throws, and nothing here catches it.
                    udtSetting.PantsFinLength = CDbl(cmbPantLength.Text) / udtGlobal.dUnits
                Case "Sleeper"
                    udtSetting.PantsFinLength = CDbl(cmbPantLength.Text) / udtGlobal.dUnits
                Case "Two Piece Dress", "Skirt"
                    udtSetting.FinLength = CDbl(cmbSkirtLength.Text) / udtGlobal.dUnits
                Case Else
                    ' Here the text is rounded to a whole number before dividing, and the quotient
                    ' and Cb are each rounded again. Text 25 with dUnits 2 gives 12.5, which CInt
                    ' rounds to 12 by banker's rounding, and then Cb is subtracted.
                    udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)
            End Select

        Else

            Select Case udtStyleText.UStyle

                Case "Classic Pants", "Jeans", "Culottes", "Skort", "Sweat Pants", "Panel Pants", "Playsuit", "Overalls", "Sleeper"
                    udtSetting.PantsFinLength = CDbl(cmbPantLength.Text) / udtGlobal.dUnits
                Case "Two Piece Dress", "Skirt"
                    udtSetting.FinLength = CDbl(cmbSkirtLength.Text) / udtGlobal.dUnits
                Case Else
                    udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)

            End Select

        End If


    End Sub

    Friend Sub SetToddlerFrontNeckOptions()

        ' Neck depth is recalculated and the neck shape controls are enabled before the depth
        ' boxes are switched on.
        ChangeToddlerFrontNeckDepth()

        AllFormSettings.EnableNeckShape()

        cmbFNeckDepth.Enabled = True
        cmbBNeckDepth.Enabled = True


        ' The collar is reset to code 0, No Collar, only when gbLoadStyle is False.
        If Not (gbLoadStyle) Then

            udtStyle.CollarStyle = 0

            udtStyleText.CollarStyle = "No Collar"

            CollarBtns(udtStyle.CollarStyle).Checked = True

        End If

        Select Case udtStyle.FNeckline

            ' These necklines remove the centre front box pleat, clearing both the flag and the
            ' checkbox; other necklines leave it to the pleat rule.
            Case 2, 3, 5, 11
                udtStyle.CFBoxPleat = False
                chkCfBoxPleat.Enabled = False
                chkCfBoxPleat.Checked = False
            Case Else
                EnableToddlerPleatsByStyle()

        End Select

        Select Case udtStyle.FNeckline

            Case 11

                'Set Collar Style to Notched Collar
                udtStyle.CollarStyle = 26

                ' Collar code 26 has no button checked here; only button 0 is unchecked.
                udtStyleText.CollarStyle = "Notched Collar"

                CollarBtns(0).Checked = False

                UClosureBtns(0).Enabled = False
                UClosureBtns(6).Enabled = False
                UClosureBtns(4).Enabled = False

                ' Buttons 0, 4 and 6 were just disabled, so a closure left on one of them moves to
                ' code 1, Front Button. Codes 1 and 3 stay as chosen.
                Select Case udtStyle.UClosure

                    Case 0, 4, 6

                        'Set Upper Closure to Front Button
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Front Button"
                        UClosureBtns(udtStyle.UClosure).Checked = True

                End Select

            Case Else

                ' For other necklines Leotard loses only button 6, Jumpsuit and Vest lose 0, 4 and
                ' 6, and every other style gets all three.
                Select Case udtStyleText.UStyle

                    Case "Leotard"
                        UClosureBtns(0).Enabled = True
                        UClosureBtns(6).Enabled = False
                        UClosureBtns(4).Enabled = True
                    Case "Jumpsuit", "Vest"
                        UClosureBtns(0).Enabled = False
                        UClosureBtns(6).Enabled = False
                        UClosureBtns(4).Enabled = False
                    Case Else
                        UClosureBtns(0).Enabled = True
                        UClosureBtns(6).Enabled = True
                        UClosureBtns(4).Enabled = True
                End Select

        End Select

    End Sub

    Friend Sub SetToddlerHemSweepOptions()

        Select Case udtStyle.HemlineSweep

            Case 1, 3

                cmbFlare.Enabled = False

            Case 2

                cmbFlare.Enabled = True

                If udtSetting.HemFlare = 0 Then
                    udtSetting.HemFlare = 2
                    ' This uses CInt rather than Math.Round, so the shown value is a whole number:
                    ' with dUnits 1.3 the stored 2 shows as 3 instead of 2.6.
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                End If

        End Select


    End Sub

    Friend Sub SetToddlerBodiceLengthOptions()

        ' Codes 4 and 5 take the default hip depth, 0 the knee depth and 1 zero, and the box shows
        ' the value times dUnits rounded to RoundUnits places. Other codes leave both untouched.
        Select Case udtStyle.ULength

            Case 4, 5

                udtSetting.FinLength = udtDefault.HipDepth
                cmbLength.Text = Math.Round(udtSetting.FinLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            Case 0

                udtSetting.FinLength = udtDefault.KneeDepth
                cmbLength.Text = Math.Round(udtSetting.FinLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            Case 1

                udtSetting.FinLength = 0
                cmbLength.Text = Math.Round(udtSetting.FinLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        End Select

    End Sub

    Friend Sub SetToddlerCollarWidth()

        ' iUnits 0 and 1 both seed a zero collar width with 1 in stored units. The default box
        ' text is the literal 1 or 2.5, not computed from dUnits.
        Select Case udtGlobal.iUnits
            Case 0
                If udtSetting.CollarWidth = 0 Then
                    cmbCollar.Text = "1"
                    udtSetting.CollarWidth = 1
                Else
                    ' With iUnits 0 the stored width is shown without multiplying by dUnits.
                    cmbCollar.Text = CStr(udtSetting.CollarWidth)
                End If
            Case 1
                If udtSetting.CollarWidth = 0 Then
                    udtSetting.CollarWidth = 1
                    cmbCollar.Text = "2.5"
                Else
                    cmbCollar.Text = (udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                End If
        End Select

    End Sub

    Friend Sub SetToddlerSleeveCuffs()

        ' Cuff codes 1, 3, 8 and 20 enable length but leave the width box as it was.
        Select Case udtStyle.SleeveCuff

            Case 0

                cmbSleeveCuffLength.Enabled = False
                cmbSleeveCuffWidth.Enabled = False

            Case 1, 3, 8, 20

                cmbSleeveCuffLength.Enabled = True

            Case Else

                cmbSleeveCuffLength.Enabled = False
                cmbSleeveCuffWidth.Enabled = True

        End Select


    End Sub

    Friend Sub SetToddlerSleeveSeams()

        ' Only sleeve styles 2 and 8 react to the seam choice; sleeve length is enabled for both
        ' seams, and hem circumference only for seam 1.
        Select Case udtStyle.SleeveStyle

            Case 2, 8


                Select Case udtStyle.SleeveSeam
                    Case 1
                        cmbSleeveLength.Enabled = True
                        cmbSleeveHemCir.Enabled = True
                    Case 2
                        cmbSleeveLength.Enabled = True
                        cmbSleeveHemCir.Enabled = False
                End Select

        End Select


    End Sub

    Friend Sub SetToddlerLeotardLegStyle()

        Select Case udtStyle.LeotardLegStyle

            ' Leg style 5 disables both zipper buttons yet selects Front Zipper for the upper
            ' closure and Back Zipper for BClosure.
            Case 5

                UClosureBtns(3).Enabled = False
                UClosureBtns(4).Enabled = False

                'Change Upper Closure from Back to Front
                udtStyle.UClosure = 3
                udtStyleText.UClosure = "Front Zipper"
                UClosureBtns(udtStyle.UClosure).Checked = True

                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"

            Case Else

                ' Other leg styles clear only upper closures 1 and 6, together with BClosure, to
                ' No Closure; other codes are kept.
                Select Case udtStyle.UClosure
                    Case 1, 6
                        'Sets Upper Closure to No Closure
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                        UClosureBtns(udtStyle.UClosure).Checked = True

                        'Change Lower Closures to No Closure
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select

        End Select


    End Sub

End Module
