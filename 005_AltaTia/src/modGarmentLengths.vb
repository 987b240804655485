''' <summary>
''' Keeps a garment's finished lengths, hem circumferences and length-related option buttons
''' consistent with the length option the user picks. The Get*Length methods copy a per-option
''' default from udtDefault into udtSetting and the matching label into udtStyleText. They replace
''' an unknown option with a fallback, and they do nothing while gbLoadStyle is True so that loaded
''' values survive. The GetDefault*Length methods fill udtDefault's own working fields the same way,
''' without regard to gbLoadStyle. The Set*LengthOptions methods call those getters, write the
''' results to the combo boxes multiplied by udtGlobal.dUnits, and enable, disable or reset the
''' leg-style, hemline and sleeve-seam buttons that depend on length; SetComboGarmentLength runs the
''' other way, dividing combo text by dUnits into udtSetting and clamping it against flare depth.
''' </summary>
Module modGarmentLengths
    ''' <summary>
    ''' Enables or disables the length buttons for the current giGarmentType, then for pant types
    ''' re-imposes two rules: contour leg styles exclude the three shorter lengths, and a disabled
    ''' pant group falls back to ankle length. Jacket buttons are addressed by literal indexes 1 to
    ''' 6, the skirt and pant buttons by their length enums.
    ''' </summary>
    Friend Sub EnableLengthOptions(ByVal bEnabled As Boolean)

        ' giGarmentType picks which of the three button groups is touched; only that group
        ' changes.
        Select Case giGarmentType
            Case enumGarmentHalf.Jackets
                JacketLengthBtns(1).Enabled = bEnabled
                JacketLengthBtns(2).Enabled = bEnabled
                JacketLengthBtns(3).Enabled = bEnabled
                JacketLengthBtns(4).Enabled = bEnabled
                JacketLengthBtns(5).Enabled = bEnabled
                JacketLengthBtns(6).Enabled = bEnabled

            Case enumGarmentHalf.Skirts
                SkirtLengthBtns(SkirtLen.Mini).Enabled = bEnabled
                SkirtLengthBtns(SkirtLen.Knee).Enabled = bEnabled
                SkirtLengthBtns(SkirtLen.Midi).Enabled = bEnabled
                SkirtLengthBtns(SkirtLen.Maxi).Enabled = bEnabled
                SkirtLengthBtns(SkirtLen.Floor).Enabled = bEnabled

            ' All three pant garment types share one button group and the same rules below.
            Case enumGarmentHalf.Pants, enumGarmentHalf.Jeans, enumGarmentHalf.ToddlerPants
                PantLengthBtns(PantLen.Shorts).Enabled = bEnabled
                PantLengthBtns(PantLen.Bermuda).Enabled = bEnabled
                PantLengthBtns(PantLen.Knee).Enabled = bEnabled
                PantLengthBtns(PantLen.Capri).Enabled = bEnabled
                PantLengthBtns(PantLen.Ankle).Enabled = bEnabled

                'THESE PANT LEG STYLES DO NOT ALLOW THE SHORTER LENGTHS,
                'SO A SHORTER PANT LENGTH OPTION IS SET TO "PANT".
                Select Case udtStyle.PantLegStyle
                    ' This runs after the whole group was set to bEnabled, so even when bEnabled
                    ' is True the contour leg styles end with Shorts, Bermuda and Knee disabled.
                    Case PantsLegStyle.ContourSeam, PantsLegStyle.ContourInset
                        PantLengthBtns(PantLen.Shorts).Enabled = False
                        PantLengthBtns(PantLen.Bermuda).Enabled = False
                        PantLengthBtns(PantLen.Knee).Enabled = False

                        ' If a length that was just disabled is the selected one, the style moves
                        ' to Ankle; for example, a ContourSeam style stored as Bermuda becomes
                        ' Ankle, its button is checked, and the pant length and hem combos are
                        ' refreshed from the Ankle defaults.
                        Select Case udtStyle.PantLenOption
                            Case PantLen.Shorts, PantLen.Bermuda, PantLen.Knee
                                udtStyle.PantLenOption = PantLen.Ankle
                                udtStyleText.PantLenOption = "Pant"
                                PantLengthBtns(udtStyle.PantLenOption).Checked = True
                                ' GetPantLength reads udtStyle.PantLenOption, so the option must
                                ' already be Ankle before this call; while gbLoadStyle is True it
                                ' changes nothing, and the combos show the values udtSetting
                                ' already holds.
                                GetPantLength()
                                ' For display, stored values are multiplied by udtGlobal.dUnits
                                ' and rounded with CInt, the inverse of the division in
                                ' SetComboGarmentLength.
                                cmbPantLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                                cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                        End Select

                End Select

                'IF LENGTH OPTION IS ENABLED, THEN ALL GOOD - UNLESS LOADED FROM A STYLE SET OR PROGRAM RESET,
                'THEN TURN PANT LENGTH OPTION BUTTON ON AND SET OPTIONS
                If bEnabled = False And gbLoadStyle = False Then
                    udtStyle.PantLenOption = PantLen.Ankle
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    GetPantLength()
                    cmbPantLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If
            ' Outwear, and any garment type not listed in this Select, leaves every length button
            ' as it was.
            Case enumGarmentHalf.Outwear
        End Select

    End Sub

    ''' <summary>
    ''' Reads the finished length typed in the combo for the current garment back into udtSetting,
    ''' converting display units to stored units by dividing by udtGlobal.dUnits, then clamps flare
    ''' depth and dart options against it. CInt throws on non-numeric combo text, and with no Try
    ''' here the exception goes to the caller.
    ''' </summary>
    Friend Sub SetComboGarmentLength()

        'GET FINISHED LENGTH FROM COMBO BOX FOR THE CURRENT GARMENT
        Select Case giGarmentType
            Case enumGarmentHalf.Blouses
                ' A ULength of 0 means the blouse length comes from cmbLength; any other value
                ' takes the blouse length from the skirt length combo instead.
                Select Case udtStyle.ULength
                    Case 0
                        ' The combo shows the full length, and CInt(udtMeas.Cb) is subtracted to
                        ' get the value stored in FinLength; for example, text 30 with dUnits 1
                        ' and Cb 16 gives FinLength 14.
                        udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)

                        'MAKE SURE FLARE DEPTH IS LESS THAN THE LENGTH
                        If udtStyle.HemlineSweep = Sweep.Flare Then
                            ' A flared hem needs at least 3 units of length beyond the flare
                            ' depth. With FinLength 14 and FlareDepth 12, 14 - 3 = 11 is below 12,
                            ' so FinLength becomes 15 and the combo is rewritten as (16 + 15) * 1
                            ' = 31.
                            If udtSetting.FinLength - 3 < udtSetting.FlareDepth Then
                                udtSetting.FinLength = udtSetting.FlareDepth + 3
                                cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                            End If
                        End If
                    Case Else
                        udtSetting.SkirtFinLength = CInt(CInt(cmbSkirtLength.Text) / udtGlobal.dUnits)
                        'MAKE SURE FLARE DEPTH IS LESS THAN SKIRT OR DRESS LENGTH
                        If udtStyle.HemlineSweep = Sweep.Flare Then
                            ' Applies the same 3-unit margin to the skirt length, which is shown
                            ' without any Cb offset.
                            If udtSetting.SkirtFinLength - 3 < udtSetting.FlareDepth Then
                                udtSetting.SkirtFinLength = udtSetting.FlareDepth + 3
                                cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                            End If
                        End If
                End Select

            Case enumGarmentHalf.Skirts
                'GET SKIRT LENGTH
                udtSetting.SkirtFinLength = CInt(CInt(cmbSkirtLength.Text) / udtGlobal.dUnits)
                ' In this branch the length is lengthened to fit the flare, unlike the dress
                ' branch below, which shortens the flare depth instead.
                If udtStyle.HemlineSweep = Sweep.Flare Then
                    If udtSetting.SkirtFinLength - 3 < udtSetting.FlareDepth Then
                        udtSetting.SkirtFinLength = udtSetting.FlareDepth + 3
                        cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    End If
                End If

            ' For these garments the typed length is kept and the flare depth is adjusted to fit,
            ' the opposite of the skirt and blouse branches.
            Case enumGarmentHalf.Dresses, enumGarmentHalf.Jackets, enumGarmentHalf.Outwear

                'GET THE FINISH LENGTH AT THE BODY SIDE SEAM
                udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)

                'MAKE SURE FLARE DEPTH IS LESS THAN DRESS LENGTH and the other way for MAX DRESS LENGTH
                If udtSetting.FinLength > udtSetting.HipDepth + 1.0# Then
                    cmbFlareDepth.Enabled = True
                    If udtSetting.FlareDepth > udtSetting.FinLength - 3 Then
                        udtSetting.FlareDepth = udtSetting.FinLength - 3
                        cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                    End If
                Else
                    cmbFlareDepth.Enabled = False
                End If

                ' The torso dart rule applies only to these two hem shapes; other hem shapes leave
                ' the dart buttons untouched.
                If udtStyle.HemShape = HemSliceAngle.LeftAndRight Or udtStyle.HemShape = HemSliceAngle.AtKneeLevel Then
                    'IF FINLENGTH IS SHORTER THAN LFDARTLENGTH THEN TAKE AWAY TORSO DART OPTION
                    If -udtSetting.FinLength >= -udtSetting.LFDartLength Then
                        FTorsoDartBtns(1).Enabled = False
                        If udtStyle.NumFTorsoDarts <> 0 Then
                            FTorsoDartBtns(0).Checked = True
                            udtStyle.NumFTorsoDarts = 0
                        End If
                    Else
                        ' The button is re-enabled when the garment is longer than the dart, so
                        ' lengthening undoes an earlier disable, but the cleared dart count is not
                        ' restored.
                        FTorsoDartBtns(1).Enabled = True
                    End If
                End If


            Case enumGarmentHalf.Pants, enumGarmentHalf.Jeans
                'GET THE FINISH LENGTH AT THE INSEAM SELECTED IN THE LENGTH COMBO BOX
                udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
                ' Leg style availability depends on the inseam length just stored, so this call
                ' must follow the assignment.
                SetPantLegStyleByInseam()
        End Select

    End Sub

    ''' <summary>
    ''' Runs after a pant length button is chosen. It refreshes the stored length and hem and
    ''' displays them. It then enables or disables the leg style and cuffed hemline buttons for that
    ''' length and garment type, moving the style off any option that has just become unavailable.
    ''' Pants and Jeans use PantHemBtns and PantsHemline, while ToddlerPants uses HemBtns and
    ''' HemlineTreatment.
    ''' </summary>
    Friend Sub SetPantLengthOptions()

        'WHENEVER A PANT LENGTH BUTTON IS CHECKED, THE FOLLOWING HAPPENS:
        'GET LENGTHS AND DISPLAY IN THE APPROPRIATE RESULT BOXES
        'TURN PANT LEG STYLE BUTTONS ON AND OFF DEPENDING ON THE LENGTH THAT IS BEING SELECTED
        'TURN HEMLINE BUTTONS ON AND OFF DEPENDING ON THE LENGTH OF PANT STYLES THAT ARE BEING SELECTED
        'UPDATE THE UDTSTYLE VARIABLE IF IT BECOMES NECESSARY TO CHANGE THE PANT LEG STYLE

        With udtStyle
            Try
                ' Outside style loading, GetPantLength also replaces an unknown PantLenOption with
                ' Ankle, so the Select below always finds a matching case; while a style is
                ' loading, the stored option and values are used as they are.
                GetPantLength()
                ' Writes to cmbLength, the same combo that SetComboGarmentLength reads for Pants
                ' and Jeans.
                cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString

                'TURN LEG STYLE BUTTONS ON AND OFF DEPENDING ON THE LENGTH
                Select Case .PantLenOption
                    Case PantLen.Shorts, PantLen.Bermuda, PantLen.Knee
                        Select Case giGarmentType
                            Case enumGarmentHalf.Pants, enumGarmentHalf.Jeans
                                'THESE LENGTHS DO NOT ALLOW FOR SEAM INSETS, CONTOUR SEAMS OR CONTOUR INSETS
                                Select Case udtStyleText.LStyle
                                    ' These two leg style names turn off the whole leg style group
                                    ' through EnablePantsLegStyle; the match is on the exact text
                                    ' in udtStyleText.LStyle.
                                    Case "Culottes", "Side Placket"
                                        EnablePantsLegStyle(False)
                                    Case Else
                                        PantLegStyleBtns(PantsLegStyle.Straight).Enabled = True
                                        PantLegStyleBtns(PantsLegStyle.Tapered).Enabled = True
                                        PantLegStyleBtns(PantsLegStyle.InsetSeam).Enabled = False
                                        PantLegStyleBtns(PantsLegStyle.ContourSeam).Enabled = False
                                        PantLegStyleBtns(PantsLegStyle.ContourInset).Enabled = False


                                        ' A selected style that was just disabled is replaced with
                                        ' Straight, whose display text here is Slim Cut, and its
                                        ' button is checked so the buttons match udtStyle.
                                        Select Case .PantLegStyle
                                            Case PantsLegStyle.InsetSeam, PantsLegStyle.ContourSeam, PantsLegStyle.ContourInset
                                                .PantLegStyle = PantsLegStyle.Straight
                                                udtStyleText.PantLegStyle = "Slim Cut"
                                                PantLegStyleBtns(.PantLegStyle).Checked = True
                                        End Select
                                End Select

                                'DISABLE CUFFED HEMLINE
                                PantHemBtns(PantsHemline.CuffedNoInset).Enabled = False
                                ' Cuffed hems are unavailable at these lengths, so a style already
                                ' set to CuffedNoInset falls back to NoHem, shown as None.
                                If .PantsHemline = PantsHemline.CuffedNoInset Then
                                    .PantsHemline = PantsHemline.NoHem
                                    udtStyleText.PantsHemline = "None"
                                    PantHemBtns(.PantsHemline).Checked = True
                                End If


                            ' Toddler pants disable only the ContourSeam button here, but the
                            ' reset below still moves InsetSeam and ContourInset selections to
                            ' Straight.
                            Case enumGarmentHalf.ToddlerPants
                                'THESE LENGTHS DO NOT ALLOW FOR CONTOUR SEAMS
                                Select Case udtStyleText.LStyle
                                    ' Any of these six names turns off the whole leg style group.
                                    Case "Culottes", "Tights", "Sweat Pants", "Panel Pants", "Briefs", "Bloomers"
                                        EnablePantsLegStyle(False)
                                    Case Else
                                        PantLegStyleBtns(PantsLegStyle.Straight).Enabled = True
                                        PantLegStyleBtns(PantsLegStyle.Tapered).Enabled = True
                                        PantLegStyleBtns(PantsLegStyle.ContourSeam).Enabled = False

                                        Select Case .PantLegStyle
                                            Case PantsLegStyle.InsetSeam, PantsLegStyle.ContourSeam, PantsLegStyle.ContourInset
                                                .PantLegStyle = PantsLegStyle.Straight
                                                udtStyleText.PantLegStyle = "Slim Cut"
                                                PantLegStyleBtns(.PantLegStyle).Checked = True
                                        End Select

                                End Select

                                'DISABLE CUFFED HEMLINE
                                HemBtns(HemlineTreatment.CuffedNoInset).Enabled = False
                                ' Applies the same cuffed-hem fallback as the adult branch to the
                                ' toddler hemline fields.
                                If .HemlineTreatment = HemlineTreatment.CuffedNoInset Then
                                    .HemlineTreatment = HemlineTreatment.NoHem
                                    udtStyleText.HemlineTreatment = "None"
                                    HemBtns(.HemlineTreatment).Checked = True
                                End If
                        End Select

                    ' At Capri length the full leg style group is re-enabled for most styles, but
                    ' cuffed hems stay excluded.
                    Case PantLen.Capri
                        Select Case giGarmentType
                            Case enumGarmentHalf.Pants
                                Select Case udtStyleText.LStyle
                                    Case "Culottes", "Side Placket"
                                        EnablePantsLegStyle(False)
                                    Case Else
                                        EnablePantsLegStyle(True)
                                End Select

                                'DISABLE CUFFED HEMLINE
                                PantHemBtns(PantsHemline.CuffedNoInset).Enabled = False
                                If .PantsHemline = PantsHemline.CuffedNoInset Then
                                    .PantsHemline = PantsHemline.NoHem
                                    udtStyleText.PantsHemline = "None"
                                    PantHemBtns(.PantsHemline).Checked = True
                                End If

                            Case enumGarmentHalf.Jeans
                                ' For Jeans only the listed names re-enable the group; an LStyle
                                ' that appears in neither Case leaves the leg style buttons as
                                ' earlier calls set them.
                                Select Case udtStyleText.LStyle
                                    Case "Culottes", "Side Placket"
                                        EnablePantsLegStyle(False)
                                    Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam", "Inset Panel", "Pegged", "Stretch Yoke", "Sailor", "Convertible"
                                        EnablePantsLegStyle(True)
                                End Select

                                'DISABLE CUFFED HEMLINE
                                PantHemBtns(PantsHemline.CuffedNoInset).Enabled = False
                                If .PantsHemline = PantsHemline.CuffedNoInset Then
                                    .PantsHemline = PantsHemline.NoHem
                                    udtStyleText.PantsHemline = "None"
                                    PantHemBtns(.PantsHemline).Checked = True
                                End If

                            ' Toddler pants use EnableToddlerPantsLegStyle; names other than the
                            ' three listed leave the buttons unchanged.
                            Case enumGarmentHalf.ToddlerPants
                                Select Case udtStyleText.LStyle
                                    Case "Culottes"
                                        EnableToddlerPantsLegStyle(False)
                                    Case "Jeans", "Classic Pants"
                                        EnableToddlerPantsLegStyle(True)
                                End Select

                                'DISABLE CUFFED HEMLINE
                                HemBtns(HemlineTreatment.CuffedNoInset).Enabled = False
                                If .HemlineTreatment = HemlineTreatment.CuffedNoInset Then
                                    .HemlineTreatment = HemlineTreatment.NoHem
                                    udtStyleText.HemlineTreatment = "None"
                                    HemBtns(.HemlineTreatment).Checked = True
                                End If
                        End Select

                    ' Ankle is the only length at which a cuffed hem can be re-enabled.
                    Case PantLen.Ankle
                        Select Case giGarmentType
                            Case enumGarmentHalf.Pants
                                ' Unlike the shorter lengths, Side Placket keeps its leg styles at
                                ' ankle length for Pants; only Culottes disables them.
                                Select Case udtStyleText.LStyle
                                    Case "Culottes"
                                        EnablePantsLegStyle(False)
                                    Case Else
                                        EnablePantsLegStyle(True)
                                End Select

                                'ALLOW CUFFED HEMLINE FOR THESE LEG STYLES UNLESS THE FIGURE IS SEATED
                                Select Case .PantLegStyle
                                    Case PantsLegStyle.Straight, PantsLegStyle.InsetSeam
                                        If udtMeas.SeatedFigure = False Then
                                            PantHemBtns(PantsHemline.CuffedNoInset).Enabled = True
                                        End If
                                End Select

                            Case enumGarmentHalf.Jeans
                                Select Case udtStyleText.LStyle
                                    Case "Culottes", "Side Placket"
                                        EnablePantsLegStyle(False)
                                    Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam", "Inset Panel", "Pegged", "Stretch Yoke", "Sailor", "Convertible"
                                        EnablePantsLegStyle(True)
                                End Select

                                'ALLOW CUFFED HEMLINE FOR THESE LEG STYLES UNLESS THE FIGURE IS SEATED
                                Select Case .PantLegStyle
                                    Case PantsLegStyle.Straight, PantsLegStyle.InsetSeam
                                        If udtMeas.SeatedFigure = False Then
                                            PantHemBtns(PantsHemline.CuffedNoInset).Enabled = True
                                        End If
                                End Select

                            Case enumGarmentHalf.ToddlerPants
                                Select Case udtStyleText.LStyle
                                    Case "Culottes"
                                        EnableToddlerPantsLegStyle(False)
                                    Case "Jeans", "Classic Pants"
                                        EnableToddlerPantsLegStyle(True)
                                End Select

                                'DISABLE PANT HEMLINE OF CUFFED(FOLDED UP) UNLESS THE LEG IS TAPERED
                                If .PantLegStyle <> PantsLegStyle.Tapered Then
                                    HemBtns(HemlineTreatment.CuffedNoInset).Enabled = False
                                    If .HemlineTreatment = HemlineTreatment.CuffedNoInset Then
                                        .HemlineTreatment = HemlineTreatment.NoHem
                                        udtStyleText.HemlineTreatment = "None"
                                        HemBtns(.HemlineTreatment).Checked = True
                                    End If
                                End If
                        End Select
                End Select

            Catch ex As Exception
                ' The current method's name is taken by reflection and passed with the exception
                ' to GeneralError; changes made before the failure are kept.
                Dim sTmp As String = System.Reflection.MethodBase.GetCurrentMethod.Name
                GeneralError(sTmp, ex)
            End Try

        End With


    End Sub

    ''' <summary>
    ''' Fills udtSetting.SkirtFinLength from the defaults for the chosen skirt length and shows it
    ''' in cmbSkirtLength, scaled and rounded to display units. During style loading GetSkirtLength
    ''' does nothing, so the combo shows the loaded length.
    ''' </summary>
    Friend Sub SetSkirtLengthOptions()

        'WHENEVER A SKIRT LENGTH BUTTON IS CLICKED, GET LENGTH AND DISPLAY IN
        'APPROPRIATE RESULT BOXES
        GetSkirtLength()
        cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
    End Sub

    ''' <summary>
    ''' Shows in cmbLength the sheath dress length chosen with the sheath length buttons.
    ''' </summary>
    Friend Sub SetSheathLengthOptions()

        'WHENEVER A SHEATH DRESS LENGTH BUTTON IS CHECKED, THE FOLLOWING HAPPENS:
        'GET LENGTHS AND DISPLAY IN THE APPROPRIATE RESULT BOXES

        GetSheathLength()

        ' The display adds CInt(udtMeas.Cb) back, mirroring the subtraction in
        ' SetComboGarmentLength. With Cb 16, FinLength 22 and dUnits 2.5 the combo shows 95, and
        ' reading 95 back gives 95 / 2.5 - 16 = 22.
        cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
    End Sub

    ''' <summary>
    ''' Sets the sleeve length and hem for the chosen option, shows them unless a style is loading,
    ''' and restricts sleeve seams for sleeves shorter than wrist length.
    ''' </summary>
    Friend Sub SetSleeveLengthOptions()
        'THE FOLLOWING LOGIC IS USED:
        'IF A SLEEVELENGTH RADIO BUTTON IS CLICKED, GET AND DISPLAY LENGTH BASED ON LENGTH OPTION SELECTED
        'IF SLEEVE LENGTH IS SHORT, ELBOW OR THREE QUARTER, DISABLE SOME SLEEVE SEAM SELECTIONS
        'AND IF NEED BE, CHANGE THE SLEEVE SEAM TYPE TO TAPERED.


        Try
            ' Outside style loading this also replaces an unknown SleeveLenOption with Wrist, so
            ' after the call the Case Else below covers only Wrist.
            GetSleeveLength()

            If gbLoadStyle = False Then
                ' Unlike the pant and skirt displays, these values are not rounded with CInt, so a
                ' fractional product is shown with its decimals.
                cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                cmbSleeveHemCir.Text = (udtSetting.SleeveHemCir * udtGlobal.dUnits).ToString
            End If

            Select Case udtStyle.SleeveLenOption
                Case SleeveLen.Short, SleeveLen.Elbow, SleeveLen.ThreeQtr

                    'DISABLE SLEEVE SEAMS THAT DO NOT WORK FOR SHORTER SLEEVES
                    SleeveSeamBtns(SleeveSeam.FoldBinding).Enabled = False
                    SleeveSeamBtns(SleeveSeam.ContouredSleeves).Enabled = False
                    SleeveSeamBtns(SleeveSeam.DoubleEnd).Enabled = False
                    ' If the selected seam is one that was just disabled, it falls back to Tapered
                    ' so udtStyle does not keep an unavailable seam.
                    Select Case udtStyle.SleeveSeam
                        Case SleeveSeam.ContouredSleeves, SleeveSeam.DoubleEnd, SleeveSeam.FoldBinding
                            udtStyle.SleeveSeam = SleeveSeam.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                Case Else
                    'FOR THESE SLEEVE STYLES, TURN DISABLED SLEEVE SEAM BUTTONS BACK ON IN CASE THEY WERE TURNED OFF
                    'UNLESS THE SLEEVE IS DETACHABLE
                    Select Case udtStyle.SleeveStyle
                        ' Only these four sleeve styles, and only when not detachable, get the
                        ' three seams re-enabled; any other style at a long length keeps them
                        ' disabled if an earlier short length turned them off.
                        Case SleeveStyleName.DetachablePuff, SleeveStyleName.DetachableStraight, SleeveStyleName.RiderJacket, SleeveStyleName.Shirtsleeve
                            If udtStyle.SleeveDetachable = False Then
                                SleeveSeamBtns(SleeveSeam.FoldBinding).Enabled = True
                                SleeveSeamBtns(SleeveSeam.ContouredSleeves).Enabled = True
                                SleeveSeamBtns(SleeveSeam.DoubleEnd).Enabled = True
                            End If
                    End Select

            End Select
        Catch ex As Exception
            Dim sTmp As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sTmp, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the default length and hem circumference for udtStyle.SleeveLenOption into udtSetting
    ''' and sets the display label. While gbLoadStyle is True it does nothing, keeping the loaded
    ''' values.
    ''' </summary>
    Friend Sub GetSleeveLength()

        'SETTING SLEEVE LENGTH

        If gbLoadStyle = False Then
            Select Case udtStyle.SleeveLenOption
                Case SleeveLen.Short
                    udtSetting.SleeveLength = udtDefault.SleeveShortLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveShortHem
                    udtStyleText.SleeveLenOption = "Short"

                Case SleeveLen.Elbow
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveElbowHem
                    udtStyleText.SleeveLenOption = "Elbow"


                Case SleeveLen.ThreeQtr
                    udtSetting.SleeveLength = udtDefault.SleeveThreeQtrLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveThreeQtrHem
                    udtStyleText.SleeveLenOption = "Three Qtr"

                Case SleeveLen.Wrist
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    udtStyleText.SleeveLenOption = "Wrist"

            ' An unknown option falls back to Wrist and also rewrites udtStyle.SleeveLenOption, so
            ' later code sees a valid option.
            Case Else
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
                udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                udtStyleText.SleeveLenOption = "Wrist"
                udtStyle.SleeveLenOption = SleeveLen.Wrist
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sets udtDefault's own underarm length and hem for udtDefault.SleeveLengthOption, independent
    ''' of gbLoadStyle and of udtStyle. Values are rounded with CInt, which rounds halves to even,
    ''' so 10.5 becomes 10 and 11.5 becomes 12.
    ''' </summary>
    Friend Sub GetDefaultSleeveLength()

        'SETTING SLEEVE LENGTH
        Select Case udtDefault.SleeveLengthOption
            Case SleeveLen.Short
                udtDefault.SleeveUnderarmLength = CInt(udtDefault.SleeveShortLen)
                udtDefault.SleeveHemCir = CInt(udtDefault.SleeveShortHem)

            Case SleeveLen.Elbow
                udtDefault.SleeveUnderarmLength = CInt(udtDefault.SleeveElbowLen)
                udtDefault.SleeveHemCir = CInt(udtDefault.SleeveElbowHem)

            Case SleeveLen.ThreeQtr
                udtDefault.SleeveUnderarmLength = CInt(udtDefault.SleeveThreeQtrLen)
                udtDefault.SleeveHemCir = CInt(udtDefault.SleeveThreeQtrHem)

            Case SleeveLen.Wrist
                udtDefault.SleeveUnderarmLength = CInt(udtDefault.SleeveWristLen)
                udtDefault.SleeveHemCir = CInt(udtDefault.SleeveWristHem)

        ' An unknown default option is corrected to Wrist in udtDefault itself.
        Case Else
            udtDefault.SleeveUnderarmLength = CInt(udtDefault.SleeveWristLen)
            udtDefault.SleeveHemCir = CInt(udtDefault.SleeveWristHem)
            udtDefault.SleeveLengthOption = SleeveLen.Wrist
        End Select
    End Sub

    ''' <summary>
    ''' Copies the default finished length for udtStyle.SheathLenOption into udtSetting.FinLength
    ''' and sets its label, unless a style is loading. No hem circumference is set for sheaths.
    ''' </summary>
    Friend Sub GetSheathLength()

        If gbLoadStyle = False Then
            Select Case udtStyle.SheathLenOption
                Case SheathLen.Short
                    udtSetting.FinLength = udtDefault.SheathShortLen
                    udtStyleText.SheathLenOption = "Short"

                Case SheathLen.Mini
                    udtSetting.FinLength = udtDefault.SheathMiniLen
                    udtStyleText.SheathLenOption = "Mini"


                Case SheathLen.Knee
                    udtSetting.FinLength = udtDefault.SheathKneeLen
                    udtStyleText.SheathLenOption = "Knee"

                Case SheathLen.Midi
                    udtSetting.FinLength = udtDefault.SheathMidiLen
                    udtStyleText.SheathLenOption = "Midi"

                Case SheathLen.Maxi
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    udtStyleText.SheathLenOption = "Maxi"

                Case SheathLen.Floor
                    udtSetting.FinLength = udtDefault.SheathFloorLen
                    udtStyleText.SheathLenOption = "Floor"


                ' Unknown options fall back to Knee and rewrite udtStyle.SheathLenOption.
                Case Else
                    udtSetting.FinLength = udtDefault.SheathKneeLen
                    udtStyle.SheathLenOption = SheathLen.Knee
                    udtStyleText.SheathLenOption = "Knee"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Resolves udtDefault's sheath length for udtDefault.SheathLenOption into FinLength,
    ''' SheathFinLength and SheathLengthName. A stored length of 0 counts as undefined and is
    ''' replaced from body measurements. The replacement is written back, so later calls reuse it
    ''' instead of recomputing it.
    ''' </summary>
    Friend Sub GetDefaultSheathLength()

        Select Case udtDefault.SheathLenOption
            Case SheathLen.Short
                'IF SHORT LENGTH IS UNDEFINED, SET IT UP AS THE HIPDEPTH.
                If udtDefault.SheathShortLen = 0 Then
                    ' Needs udtSetting.HipDepth to be set already; if HipDepth is still 0,
                    ' SheathShortLen stays 0 and is recomputed on the next call.
                    udtDefault.SheathShortLen = CInt(udtSetting.HipDepth)
                End If
                udtDefault.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.SheathLengthName = "Short"


            Case SheathLen.Mini
                'IF UNDEFINED, DEFAULT TO THREE INCHES BELOW THE HIP
                If udtDefault.SheathMiniLen = 0 Then
                    udtDefault.SheathMiniLen = CInt(udtSetting.HipDepth + 3)
                End If
                udtDefault.FinLength = udtDefault.SheathMiniLen
                udtDefault.SheathFinLength = udtDefault.SheathMiniLen
                udtDefault.SheathLengthName = "Mini"


            Case SheathLen.Knee
                If udtDefault.SheathKneeLen = 0 Then
                    udtDefault.SheathKneeLen = CInt(udtSetting.KneeDepth)
                End If
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SheathLengthName = "Knee"

            Case SheathLen.Midi
                If udtDefault.SheathMidiLen = 0 Then
                    udtDefault.SheathMidiLen = CInt(udtSetting.KneeDepth + 3)
                End If
                udtDefault.FinLength = udtDefault.SheathMidiLen
                udtDefault.SheathFinLength = udtDefault.SheathMidiLen
                udtDefault.SheathLengthName = "Midi"


            Case SheathLen.Maxi
                If udtDefault.SheathMaxiLen = 0 Then
                    ' For example, Height 66 and Cb 16 give 66 - 16 - 6 = 44; the Floor case below
                    ' subtracts 8 instead of 6. CInt rounds any fractional result.
                    udtDefault.SheathMaxiLen = CInt(udtMeas.Height - udtMeas.Cb - 6)
                End If
                udtDefault.FinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathFinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathLengthName = "Maxi"

            Case SheathLen.Floor
                If udtDefault.SheathFloorLen = 0 Then
                    udtDefault.SheathFloorLen = CInt(udtMeas.Height - udtMeas.Cb - 8)
                End If
                udtDefault.FinLength = udtDefault.SheathFloorLen
                udtDefault.SheathFinLength = udtDefault.SheathFloorLen
                udtDefault.SheathLengthName = "Floor"

            ' Unknown options are corrected to Knee in udtDefault, using the same zero fallback as
            ' the Knee case.
            Case Else
                'UNKNOWN FOR SOME REASON, SO SET FINLENGTH TO KNEE LENGTH
                If udtDefault.SheathKneeLen = 0 Then
                    udtDefault.SheathKneeLen = CInt(udtSetting.KneeDepth)
                End If
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SheathLenOption = SheathLen.Knee
                udtDefault.SheathLengthName = "Knee"
        End Select

    End Sub

    ''' <summary>
    ''' Only udtSetting.SkirtFinLength and the label change; no hem circumference is set for skirts
    ''' here.
    ''' </summary>
    Friend Sub GetSkirtLength()
        '=========
        'GET THE SKIRT LENGTH FROM THE DEFAULTS FOR THE SELECTED LENGTH OPTION,
        'UNLESS A STYLE IS BEING LOADED.
        '========
        If gbLoadStyle = False Then
            Select Case udtStyle.SkirtLenOption
                Case SkirtLen.Mini
                    udtSetting.SkirtFinLength = udtDefault.SkirtMiniLen
                    udtStyleText.SkirtLenOption = "Mini"


                Case SkirtLen.Knee
                    udtSetting.SkirtFinLength = udtDefault.SkirtKneeLen
                    udtStyleText.SkirtLenOption = "Knee"


                Case SkirtLen.Midi
                    udtSetting.SkirtFinLength = udtDefault.SkirtMidiLen
                    udtStyleText.SkirtLenOption = "Midi"


                Case SkirtLen.Maxi
                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    udtStyleText.SkirtLenOption = "Maxi"

                Case SkirtLen.Floor
                    udtSetting.SkirtFinLength = udtDefault.SkirtFloorLen
                    udtStyleText.SkirtLenOption = "Floor"

            ' An unknown option falls back to Knee and rewrites udtStyle.SkirtLenOption.
            Case Else
                udtSetting.SkirtFinLength = udtDefault.SkirtKneeLen
                udtStyle.SkirtLenOption = SkirtLen.Knee
                udtStyleText.SkirtLenOption = "Knee"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Resolves udtDefault's skirt length for udtDefault.SkirtLenOption into FinLength and
    ''' SkirtLengthName, replacing a stored 0 with a measurement-based value and keeping it.
    ''' udtDefault.FinLength is also set by GetDefaultSheathLength, so whichever of the two runs
    ''' last decides its value.
    ''' </summary>
    Friend Sub GetDefaultSkirtLength()
        Select Case udtDefault.SkirtLenOption
            Case SkirtLen.Mini
                If udtDefault.SkirtMiniLen = 0 Then
                    ' For example, HipDepth 9.4 gives CInt(12.4) = 12.
                    udtDefault.SkirtMiniLen = CInt(udtSetting.HipDepth + 3)
                End If
                udtDefault.FinLength = udtDefault.SkirtMiniLen
                udtDefault.SkirtLengthName = "Mini"

            Case SkirtLen.Knee
                If udtDefault.SkirtKneeLen = 0 Then
                    udtDefault.SkirtKneeLen = CInt(udtSetting.KneeDepth)
                End If
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"

            Case SkirtLen.Midi
                If udtDefault.SkirtMidiLen = 0 Then
                    udtDefault.SkirtMidiLen = CInt(udtSetting.KneeDepth + 3)
                End If
                udtDefault.FinLength = udtDefault.SkirtMidiLen
                udtDefault.SkirtLengthName = "Midi"

            Case SkirtLen.Maxi
                If udtDefault.SkirtMaxiLen = 0 Then
                    ' Uses the same body-height fallbacks as the sheath defaults: Height minus Cb
                    ' minus 6 for Maxi, and minus 8 for Floor.
                    udtDefault.SkirtMaxiLen = CInt(udtMeas.Height - udtMeas.Cb - 6)
                End If
                udtDefault.FinLength = udtDefault.SkirtMaxiLen
                udtDefault.SkirtLengthName = "Maxi"

            Case SkirtLen.Floor
                If udtDefault.SkirtFloorLen = 0 Then
                    udtDefault.SkirtFloorLen = CInt(udtMeas.Height - udtMeas.Cb - 8)
                End If
                udtDefault.FinLength = udtDefault.SkirtFloorLen
                udtDefault.SkirtLengthName = "Floor"

            Case Else
                '=========
                'UNKNOWN FOR SOME REASON, SO SET FINLENGTH TO KNEE LENGTH
                '=========
                If udtDefault.SkirtKneeLen = 0 Then
                    udtDefault.SkirtKneeLen = CInt(udtSetting.KneeDepth)
                End If
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"
                udtDefault.SkirtLenOption = SkirtLen.Knee
        End Select
    End Sub

    ''' <summary>
    ''' Copies the default length and hem circumference for udtStyle.PantLenOption into udtSetting
    ''' and sets the label, unless a style is loading. Only the hem is rounded with CInt; the length
    ''' is copied as it is.
    ''' </summary>
    Friend Sub GetPantLength()
        '=========
        'GET THE PANT LENGTH AND HEM FROM THE DEFAULTS FOR THE SELECTED LENGTH OPTION,
        'UNLESS A STYLE IS BEING LOADED.
        '========
        If gbLoadStyle = False Then
            Select Case udtStyle.PantLenOption
                Case PantLen.Shorts
                    udtSetting.PantsFinLength = udtDefault.PantShortsLen
                    udtSetting.PantHemCir = CInt(udtDefault.PantShortsHem)
                    udtStyleText.PantLenOption = "Shorts"


                Case PantLen.Bermuda
                    udtSetting.PantsFinLength = udtDefault.PantBermudaLen
                    udtSetting.PantHemCir = CInt(udtDefault.PantBermudaHem)
                    udtStyleText.PantLenOption = "Bermuda"


                Case PantLen.Knee
                    udtSetting.PantsFinLength = udtDefault.PantKneeLen
                    udtSetting.PantHemCir = CInt(udtDefault.PantKneeHem)
                    udtStyleText.PantLenOption = "Knee"


                Case PantLen.Capri
                    udtSetting.PantsFinLength = udtDefault.PantCapriLen
                    udtSetting.PantHemCir = CInt(udtDefault.PantCapriHem)
                    udtStyleText.PantLenOption = "Capri"

                Case PantLen.Ankle
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                    udtSetting.PantHemCir = CInt(udtDefault.PantAnkleHem)
                    ' The Ankle option is labeled Pant, the same text EnableLengthOptions writes
                    ' when it forces Ankle.
                    udtStyleText.PantLenOption = "Pant"

                ' Unknown options fall back to Ankle and rewrite udtStyle.PantLenOption, which
                ' SetPantLengthOptions relies on to reach a matching Case.
                Case Else
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                    udtSetting.PantHemCir = CInt(udtDefault.PantAnkleHem)
                    udtStyleText.PantLenOption = "Pant"
                    udtStyle.PantLenOption = PantLen.Ankle
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Resolves udtDefault's pant length and hem for udtDefault.PantLengthOption. Unlike the skirt
    ''' and sheath defaults there is no zero fallback, so an unset length or hem stays 0.
    ''' </summary>
    Friend Sub GetDefaultPantLength()
        '=========
        'SET THE DEFAULT PANT LENGTH AND HEM FOR THE DEFAULT LENGTH OPTION.
        '========
        Select Case udtDefault.PantLengthOption
            Case PantLen.Shorts
                udtDefault.PantsFinLength = udtDefault.PantShortsLen
                udtDefault.PantHemCir = CInt(udtDefault.PantShortsHem)
                udtDefault.PantLengthName = "Shorts"


            Case PantLen.Bermuda
                udtDefault.PantsFinLength = udtDefault.PantBermudaLen
                udtDefault.PantHemCir = CInt(udtDefault.PantBermudaHem)
                udtDefault.PantLengthName = "Bermuda"


            Case PantLen.Knee
                udtDefault.PantsFinLength = udtDefault.PantKneeLen
                udtDefault.PantHemCir = CInt(udtDefault.PantKneeHem)
                udtDefault.PantLengthName = "Knee"


            Case PantLen.Capri
                udtDefault.PantsFinLength = udtDefault.PantCapriLen
                udtDefault.PantHemCir = CInt(udtDefault.PantCapriHem)
                udtDefault.PantLengthName = "Capri"


            Case PantLen.Ankle
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = CInt(udtDefault.PantAnkleHem)
                udtDefault.PantLengthName = "Pant"


            ' An unknown default option is corrected to Ankle in udtDefault.
            Case Else
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = CInt(udtDefault.PantAnkleHem)
                udtDefault.PantLengthName = "Pant"
                udtDefault.PantLengthOption = PantLen.Ankle
        End Select

    End Sub

End Module
