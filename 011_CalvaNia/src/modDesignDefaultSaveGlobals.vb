''' <summary>
''' Moves design default values between the defaults dialog controls, the shared udtDefault record
''' and the current design settings held in udtSetting and udtStyle, and stores them per garment
''' type. SaveDesignDefaultGlobals reads the combo boxes into udtDefault, then calls
''' SetNewDesignGlobals to copy them into the current settings. It then runs one
''' check-then-update-or-save pass for each gbSave flag that is set. OpenDesignDefaultsWithSettings
''' works the other way, pulling the current settings back into udtDefault for the fields the active
''' giGarmentType uses. ResetDesignDefaultsFormControls shows udtDefault in the controls by
''' multiplying by udtGlobal.dUnits and adding udtMeas.Cb back, which undoes the conversions made on
''' save.
''' </summary>
Module modDesignDefaultSaveGlobals

    ''' <summary>
    ''' Fills udtDefault from the dialog controls, copies it into the current settings, and then
    ''' passes it to the record routines once for each save flag. The Try covers the whole body, so
    ''' a non-numeric combo text throws on conversion and jumps to GeneralError. Fields assigned
    ''' before the failing line keep their new values, and no save call runs.
    ''' </summary>
    Friend Sub SaveDesignDefaultGlobals()

        Try
            'Package
            Dim pkgval As Double

            'SeamAll
            Select Case udtGlobal.iUnits
                ' With iUnits 0 the seam text is stored as typed. With 1 it is read as a Double
                ' and must equal one of the listed values exactly. Any other number, such as 0.5,
                ' matches no Case and leaves SeamAll with its earlier value. Any other iUnits
                ' value also leaves SeamAll unchanged.
                Case 0
                    udtDefault.SeamAll = cmbSeams.Text
                Case 1
                    pkgval = cmbSeams.Text
                    Select Case pkgval
                        Case 0
                            udtDefault.SeamAll = 0
                        Case 0.3
                            ' The table maps each listed value to a fraction: 0.3 gives 0.125, 1
                            ' gives 0.375, 2.5 gives 0.875 and 3 gives 1.
                            udtDefault.SeamAll = 1 / 8
                        Case 0.6
                            udtDefault.SeamAll = 1 / 4
                        Case 1
                            udtDefault.SeamAll = 3 / 8
                        Case 1.3
                            udtDefault.SeamAll = 1 / 2
                        Case 1.6
                            udtDefault.SeamAll = 5 / 8
                        Case 2
                            udtDefault.SeamAll = 3 / 4
                        Case 2.5
                            udtDefault.SeamAll = 7 / 8
                        Case 3
                            udtDefault.SeamAll = 1
                    End Select
            End Select

            'FacingWidth
            'HemWidth
            Select Case udtGlobal.iUnits
                ' Under iUnits 0, facing and hem widths are stored as typed. Under 1 they are
                ' divided by dUnits, like the fields below. For any other iUnits value both keep
                ' their earlier values.
                Case 0
                    udtDefault.FacingWidth = frmDefaults.cmbFacings.Text
                    udtDefault.HemWidth = frmDefaults.cmbHem.Text
                Case 1
                    udtDefault.FacingWidth = frmDefaults.cmbFacings.Text / udtGlobal.dUnits
                    udtDefault.HemWidth = frmDefaults.cmbHem.Text / udtGlobal.dUnits
            End Select

            'Notes
            udtDefault.Notes = frmDefaults.rtfNotes.Text

            'Sleeve and Pant Measurements
            udtDefault.SleeveHemWidth = frmDefaults.cmbSleeveHemWidth.Text / udtGlobal.dUnits
            ' From here on, every width and length is divided by dUnits whatever iUnits is, and
            ' ResetDesignDefaultsFormControls multiplies by dUnits to show it again. With dUnits =
            ' 2, a text of 10 is stored as 5 and shown again as 10.
            udtDefault.SleeveElbowDepth = frmDefaults.cmbSleeveElbowDepth.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowCir = frmDefaults.cmbSleeveElbowCir.Text / udtGlobal.dUnits
            udtDefault.SleeveCuffWidth = frmDefaults.cmbSleeveCuffWidth.Text / udtGlobal.dUnits
            udtDefault.SleeveCuffLength = frmDefaults.cmbSleeveCuffLength.Text / udtGlobal.dUnits
            udtDefault.SleeveCapHeight = frmDefaults.cmbSleeveCapHeight.Text / udtGlobal.dUnits
            udtDefault.WaistbandWidth = frmDefaults.cmbWaistband.Text / udtGlobal.dUnits
            udtDefault.PantKneeWidth = frmDefaults.cmbKneeWidth.Text / udtGlobal.dUnits
            udtDefault.PantKneeDepth = frmDefaults.cmbKneeDepth.Text / udtGlobal.dUnits
            ' CInt rounds the text to a whole number before dividing, and it rounds halves to
            ' even. So "7.5" becomes 8 and "6.5" becomes 6, and any fraction the user typed is
            ' lost.
            udtDefault.PantFlare = CInt(frmDefaults.cmbPantFlare.Text) / udtGlobal.dUnits
            ' These fallbacks only fill zero values, taking SheathFinLength from the knee depth
            ' read just above and FinLength from the stored HipDepth. Steps further down assign
            ' FinLength from the skirt knee combo and then, by garment type, FinLength or
            ' SheathFinLength again.
            If udtDefault.SheathFinLength = 0 Then udtDefault.SheathFinLength = udtDefault.PantKneeDepth
            If udtDefault.FinLength = 0 Then udtDefault.FinLength = udtDefault.HipDepth
            udtDefault.HemFlare = frmDefaults.cmbFlare.Text / udtGlobal.dUnits
            udtDefault.FlareDepth = frmDefaults.cmbFlareDepth.Text / udtGlobal.dUnits
            udtDefault.CfExtension = frmDefaults.cmbCfExtension.Text / udtGlobal.dUnits
            udtDefault.CbExtension = frmDefaults.cmbCbExtension.Text / udtGlobal.dUnits
            udtDefault.PktOpen = frmDefaults.cmbPktOpen.Text / udtGlobal.dUnits
            udtDefault.PktDepth = frmDefaults.cmbPktDepth.Text / udtGlobal.dUnits
            udtDefault.BagDepth = frmDefaults.cmbPktBag.Text / udtGlobal.dUnits

            'Pant and Short Length
            udtDefault.PantAnkleLen = CInt(frmDefaults.cmbPantAnkle.Text) / udtGlobal.dUnits
            ' Pant and short hems keep their fractions because they use no CInt, while the
            ' matching lengths are rounded.
            udtDefault.PantAnkleHem = frmDefaults.cmbPantAnkleHem.Text / udtGlobal.dUnits
            udtDefault.PantBermudaLen = CInt(frmDefaults.cmbPantBermuda.Text) / udtGlobal.dUnits
            udtDefault.PantBermudaHem = frmDefaults.cmbPantBermudaHem.Text / udtGlobal.dUnits
            udtDefault.PantCapriLen = CInt(frmDefaults.cmbPantCapri.Text) / udtGlobal.dUnits
            udtDefault.PantCapriHem = frmDefaults.cmbPantCapriHem.Text / udtGlobal.dUnits
            udtDefault.PantKneeLen = CInt(frmDefaults.cmbPantKnee.Text) / udtGlobal.dUnits
            udtDefault.PantKneeHem = frmDefaults.cmbPantKneeHem.Text / udtGlobal.dUnits
            udtDefault.PantShortsLen = CInt(frmDefaults.cmbPantShorts.Text) / udtGlobal.dUnits
            udtDefault.PantShortsHem = frmDefaults.cmbPantShortsHem.Text / udtGlobal.dUnits
            ' PantsFinLength and PantHemCir reuse the ankle length and ankle hem combos. Unlike
            ' PantAnkleLen, PantsFinLength is not passed through CInt, so "30.5" stays 30.5 before
            ' the division.
            udtDefault.PantsFinLength = frmDefaults.cmbPantAnkle.Text / udtGlobal.dUnits
            udtDefault.PantHemCir = frmDefaults.cmbPantAnkleHem.Text / udtGlobal.dUnits
            ' Sleeve lengths and hems are divided without rounding. The wrist length and wrist hem
            ' combos also feed SleeveUnderarmLength and SleeveHemCir just below.
            udtDefault.SleeveElbowLen = frmDefaults.cmbSleeveElbowLen.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowHem = frmDefaults.cmbSleeveElbowHem.Text / udtGlobal.dUnits
            udtDefault.SleeveShortLen = frmDefaults.cmbSleeveShort.Text / udtGlobal.dUnits
            udtDefault.SleeveShortHem = frmDefaults.cmbSleeveShortHem.Text / udtGlobal.dUnits
            udtDefault.SleeveThreeQtrLen = frmDefaults.cmbSleeveThree.Text / udtGlobal.dUnits
            udtDefault.SleeveThreeQtrHem = frmDefaults.cmbSleeveThreeHem.Text / udtGlobal.dUnits
            udtDefault.SleeveWristLen = frmDefaults.cmbSleeveWrist.Text / udtGlobal.dUnits
            udtDefault.SleeveWristHem = frmDefaults.cmbSleeveWristHem.Text / udtGlobal.dUnits

            'UnderarmLength
            udtDefault.SleeveUnderarmLength = frmDefaults.cmbSleeveWrist.Text / udtGlobal.dUnits

            'SleeveHemCir
            udtDefault.SleeveHemCir = frmDefaults.cmbSleeveWristHem.Text / udtGlobal.dUnits

            'skirt Lengths
            udtDefault.SkirtMiniLen = CInt(frmDefaults.cmbSkirtMini.Text) / udtGlobal.dUnits
            ' Skirt lengths are stored as typed, apart from the CInt rounding, with no udtMeas.Cb
            ' offset. They are shown back the same way.
            udtDefault.SkirtKneeLen = CInt(frmDefaults.cmbSkirtKnee.Text) / udtGlobal.dUnits
            udtDefault.SkirtMidiLen = CInt(frmDefaults.cmbSkirtMidi.Text) / udtGlobal.dUnits
            udtDefault.SkirtMaxiLen = CInt(frmDefaults.cmbSkirtMaxi.Text) / udtGlobal.dUnits
            udtDefault.SkirtFloorLen = CInt(frmDefaults.cmbSkirtFloor.Text) / udtGlobal.dUnits

            'Skirt Length To hip line
            udtDefault.FinLength = frmDefaults.cmbSkirtKnee.Text / udtGlobal.dUnits

            'Sheath Lengths
            udtDefault.SheathShortLen = frmDefaults.cmbSheathShort.Text / udtGlobal.dUnits - udtMeas.Cb
            ' Sheath lengths are stored as the converted combo value minus udtMeas.Cb, and the
            ' reset adds Cb back. With dUnits = 1 and Cb = 16, a text of 36 is stored as 20 and
            ' shown as CInt(16 + 20) = 36.
            udtDefault.SheathMiniLen = frmDefaults.cmbSheathMini.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathKneeLen = frmDefaults.cmbSheathKnee.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathMidiLen = frmDefaults.cmbSheathMidi.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathMaxiLen = frmDefaults.cmbSheathMaxi.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathFloorLen = frmDefaults.cmbSheathFloor.Text / udtGlobal.dUnits - udtMeas.Cb

            'Sheath to hip line
            Select Case giGarmentType
                ' A blouse stores its hip length in FinLength, and every other garment type stores
                ' the sheath knee length in SheathFinLength. Each operand is rounded by CInt
                ' separately. A hip text of 21.4 with dUnits = 1 and Cb = 16.6 gives 21 - 17 = 4.
                Case modGlobals.CAMEO_BLOUSE
                    udtDefault.FinLength = CInt(frmDefaults.cmbHipDepth.Text / udtGlobal.dUnits) - CInt(udtMeas.Cb)
                Case Else
                    udtDefault.SheathFinLength = CInt(frmDefaults.cmbSheathKnee.Text / udtGlobal.dUnits) - CInt(udtMeas.Cb)
            End Select

            'Save to Current Design Settings in GLOBALS
            SetNewDesignGlobals()

            'Save Defaults based on User selections
            If gbSaveDefaults Then

                ' The general defaults pass uses GarmentType 0 and its own Temp routines. If
                ' CheckforTempDesignDefaultsRecord returns True, the update routine runs;
                ' otherwise the save routine runs.
                udtDefault.GarmentType = 0
                If CheckforTempDesignDefaultsRecord() Then
                    UpdateTempDesignDefaults()
                Else
                    SaveTempDesignDefaults()
                End If
            End If

            ' The flags are independent, so several passes can run in one call. Each pass sends
            ' the same udtDefault values and changes only GarmentType.
            If gbSaveSlopers Then

                ' SetSloperOverlayGlobals runs after SetNewDesignGlobals has copied the new values
                ' into the settings, and before the check, so it sees the current design.
                udtDefault.GarmentType = 1

                'Redefine Sloper global dimensions from current design
                SetSloperOverlayGlobals()

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

            If gbSaveBlouses Then
                ' After the last pass that runs, udtDefault.GarmentType stays at that pass's
                ' value. Code reading it after this method sees the last flagged type, not the
                ' value it had before.
                udtDefault.GarmentType = modGlobals.CAMEO_BLOUSE

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

            If gbSaveDresses Then
                udtDefault.GarmentType = modGlobals.CAMEO_DRESS

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

            If gbSaveJackets Then
                udtDefault.GarmentType = modGlobals.CAMEO_JACKET

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

            If gbSaveJumpsuits Then
                udtDefault.GarmentType = modGlobals.CAMEO_JUMPSUIT

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

            If gbSavePants Then
                udtDefault.GarmentType = modGlobals.CAMEO_PANT

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

            ' The sheath flag runs two passes, first with CAMEO_SHEATH and then with GarmentType
            ' 14. Each pass makes its own check and then calls update or save.
            If gbSaveSheaths Then
                udtDefault.GarmentType = modGlobals.CAMEO_SHEATH

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If

                udtDefault.GarmentType = 14

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

            If gbSaveSkirts Then
                udtDefault.GarmentType = modGlobals.CAMEO_SKIRT

                If CheckforDesignDefaultsRecord() Then
                    UpdateDesignDefaultsRecord()

                Else
                    SaveDesignDefaultsRecord()
                End If
            End If

        Catch ex As Exception
            ' The method name from reflection is passed to GeneralError together with the
            ' exception. No exception leaves this method.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies udtDefault into the current udtSetting and udtStyle values, then recomputes lengths
    ''' for the active garment type. SaveDesignDefaultGlobals calls it after all udtDefault fields
    ''' are filled and before any record pass.
    ''' </summary>
    Friend Sub SetNewDesignGlobals()

        'All Design Globals are reset based on previous Loop
        udtSetting.SeamAll = udtDefault.SeamAll
        ' The copied fields are already in the units udtDefault keeps, so no dUnits conversion
        ' happens here.
        udtSetting.FacingWidth = udtDefault.FacingWidth
        udtSetting.HemWidth = udtDefault.HemWidth
        udtSetting.SleeveHemWidth = udtDefault.SleeveHemWidth
        udtSetting.SleeveCapHeight = udtDefault.SleeveCapHeight
        udtSetting.SleeveElbowDepth = udtDefault.SleeveElbowDepth
        udtSetting.SleeveElbowCir = udtDefault.SleeveElbowCir
        udtSetting.SleeveCuffWidth = udtDefault.SleeveCuffWidth
        udtSetting.SleeveCuffLength = udtDefault.SleeveCuffLength
        udtSetting.CollarWidth = udtDefault.CollarWidth

        'Design Waistband
        udtSetting.WaistbandWidth = udtDefault.WaistbandWidth

        'Knee Measurrements
        udtSetting.KneeCir = udtDefault.PantKneeWidth
        ' A zero knee depth is replaced by half of gdSideseam plus 3. The value is written back
        ' into udtDefault as well as the setting. With gdSideseam = 40 it becomes 23.
        If udtDefault.PantKneeDepth = 0 Then udtDefault.PantKneeDepth = gdSideseam / 2 + 3
        udtSetting.KneeDepth = udtDefault.PantKneeDepth
        udtSetting.PantFlare = udtDefault.PantFlare
        ' The crotch cut goes into udtStyle, not udtSetting. This is the same place
        ' OpenDesignDefaultsWithSettings reads it from.
        udtStyle.CrotchCut = udtDefault.PantCrotchCut

        'udtSettings values
        udtSetting.HemFlare = udtDefault.HemFlare
        udtSetting.FlareDepth = udtDefault.FlareDepth
        udtSetting.CfExtension = udtDefault.CfExtension
        udtSetting.CbExtension = udtDefault.CbExtension
        udtSetting.PktOpen = udtDefault.PktOpen
        udtSetting.PktDepth = udtDefault.PktDepth
        udtSetting.BagDepth = udtDefault.BagDepth

        'udtStyle values
        udtStyle.TopLenOption = udtDefault.TopLenOption
        ' The length option fields are copied before the Select below, so the length routines work
        ' from these options.
        udtStyle.SleeveLenOption = udtDefault.SleeveLengthOption
        udtStyle.SkirtLenOption = udtDefault.SkirtLenOption
        udtStyle.SheathLenOption = udtDefault.SheathLenOption
        udtStyle.PantLenOption = udtDefault.PantLengthOption

        ' Only sheath, blouse, jacket, dress and skirt recompute body lengths here. Pant, jumpsuit
        ' and other types skip this Select. Sleeve and pant lengths are computed for every type
        ' afterwards.
        Select Case giGarmentType
            Case modGlobals.CAMEO_SHEATH
                GetDefaultSheathLength()
                GetSheathLength()

            Case modGlobals.CAMEO_BLOUSE, modGlobals.CAMEO_JACKET
                ' Blouses and jackets replace the sheath option copied above with 1 before the
                ' sheath length is computed.
                udtStyle.SheathLenOption = 1
                GetDefaultSheathLength()
                GetSheathLength()

            Case modGlobals.CAMEO_DRESS, modGlobals.CAMEO_SKIRT
                GetDefaultSkirtLength()
                GetSkirtLength()
        End Select


        ' These two calls run for every garment type, after any sheath or skirt length step.
        GetSleeveLength()
        GetPantLength()

    End Sub

    ''' <summary>
    ''' Copies current settings back into udtDefault, which is the reverse of SetNewDesignGlobals.
    ''' It copies only the groups the active giGarmentType uses, so fields outside those groups keep
    ''' their earlier udtDefault values.
    ''' </summary>
    Friend Sub OpenDesignDefaultsWithSettings()

        'Was Letting cmbSeamAll.Text go beyond 1.2
        udtDefault.SeamAll = udtSetting.SeamAll
        ' Seam, facing and hem widths are copied for every garment type.
        udtDefault.FacingWidth = udtSetting.FacingWidth
        udtDefault.HemWidth = udtSetting.HemWidth

        Select Case giGarmentType

            ' A jumpsuit matches this Case and also the pant Case below, so it gets both the
            ' sleeve and the pant fields.
            Case modGlobals.CAMEO_BLOUSE, modGlobals.CAMEO_JACKET, modGlobals.CAMEO_DRESS, modGlobals.CAMEO_SHEATH, modGlobals.CAMEO_JUMPSUIT
                udtDefault.CollarWidth = udtSetting.CollarWidth
                udtDefault.SleeveHemWidth = udtSetting.SleeveHemWidth
                udtDefault.SleeveCapHeight = udtSetting.SleeveCapHeight
                udtDefault.SleeveElbowDepth = udtSetting.SleeveElbowDepth
                udtDefault.SleeveElbowCir = udtSetting.SleeveElbowCir
                udtDefault.SleeveCuffWidth = udtSetting.SleeveCuffWidth
                udtDefault.SleeveCuffLength = udtSetting.SleeveCuffLength
                udtDefault.HemFlare = udtSetting.HemFlare
                udtDefault.FlareDepth = udtSetting.FlareDepth
                udtDefault.CfExtension = udtSetting.CfExtension
                udtDefault.CbExtension = udtSetting.CbExtension
                udtDefault.SkirtLenOption = udtStyle.SkirtLenOption
                udtDefault.SheathLenOption = udtStyle.SheathLenOption
                udtDefault.SleeveLengthOption = udtStyle.SleeveLenOption
        End Select

        Select Case giGarmentType

            ' Pants and jumpsuits take the crotch cut and pant length option from udtStyle, and
            ' the knee values from udtSetting.KneeCir and KneeDepth.
            Case modGlobals.CAMEO_PANT, modGlobals.CAMEO_JUMPSUIT
                udtDefault.WaistbandWidth = udtSetting.WaistbandWidth
                udtDefault.PantKneeWidth = udtSetting.KneeCir
                udtDefault.PantKneeDepth = udtSetting.KneeDepth
                udtDefault.PantFlare = udtSetting.PantFlare
                udtDefault.PantCrotchCut = udtStyle.CrotchCut
                udtDefault.PantLengthOption = udtStyle.PantLenOption

            ' A skirt gets only the flare, extension and skirt option fields. Its sleeve and
            ' collar fields are left as they were.
            Case modGlobals.CAMEO_SKIRT
                udtDefault.HemFlare = udtSetting.HemFlare
                udtDefault.FlareDepth = udtSetting.FlareDepth
                udtDefault.CfExtension = udtSetting.CfExtension
                udtDefault.CbExtension = udtSetting.CbExtension
                udtDefault.SkirtLenOption = udtStyle.SkirtLenOption
        End Select

        ' Pocket sizes are copied whatever the garment type.
        udtDefault.PktOpen = udtSetting.PktOpen
        udtDefault.PktDepth = udtSetting.PktDepth
        udtDefault.BagDepth = udtSetting.BagDepth

    End Sub

    ''' <summary>
    ''' Writes udtDefault into the controls, multiplying each stored value by dUnits, which reverses
    ''' the division made on save. The sheath and top lengths also add udtMeas.Cb back. Errors go to
    ''' GeneralError, and any controls set before the failure keep their new text.
    ''' </summary>
    Friend Sub ResetDesignDefaultsFormControls()

        'resets the text boxes with the default values

        Try
            ' The seam combo shows SeamAll times dUnits for every iUnits value. No table lookup is
            ' used here.
            cmbSeams.Text = udtDefault.SeamAll * udtGlobal.dUnits
            cmbFacings.Text = udtDefault.FacingWidth * udtGlobal.dUnits
            cmbHemWidth.Text = udtDefault.HemWidth * udtGlobal.dUnits

            cmbSleeveHemWidth.Text = udtDefault.SleeveHemWidth * udtGlobal.dUnits
            cmbSleeveElbowDepth.Text = udtDefault.SleeveElbowDepth * udtGlobal.dUnits
            cmbSleeveElbowCir.Text = udtDefault.SleeveElbowCir * udtGlobal.dUnits
            cmbSleeveCuffWidth.Text = udtDefault.SleeveCuffWidth * udtGlobal.dUnits
            cmbSleeveCuffLength.Text = udtDefault.SleeveCuffLength * udtGlobal.dUnits
            cmbSleeveCapHeight.Text = udtDefault.SleeveCapHeight * udtGlobal.dUnits
            cmbCollar.Text = udtDefault.CollarWidth * udtGlobal.dUnits
            cmbWaistband.Text = udtDefault.WaistbandWidth * udtGlobal.dUnits
            cmbKneeWidth.Text = udtDefault.PantKneeWidth * udtGlobal.dUnits
            cmbKneeDepth.Text = udtDefault.PantKneeDepth * udtGlobal.dUnits
            cmbPantFlare.Text = udtDefault.PantFlare * udtGlobal.dUnits
            cmbFlare.Text = udtDefault.HemFlare * udtGlobal.dUnits
            cmbFlareDepth.Text = udtDefault.FlareDepth * udtGlobal.dUnits
            cmbCfExtension.Text = udtDefault.CfExtension * udtGlobal.dUnits
            cmbCbExtension.Text = udtDefault.CbExtension * udtGlobal.dUnits
            cmbPktOpen.Text = udtDefault.PktOpen * udtGlobal.dUnits
            cmbPktDepth.Text = udtDefault.PktDepth * udtGlobal.dUnits
            cmbPktBag.Text = udtDefault.BagDepth * udtGlobal.dUnits

            'Blouse Lengths
            DcmbTopWaistLen.Text = CInt((udtMeas.Cb + udtDefault.TopWaistLen) * udtGlobal.dUnits).ToString
            ' Top lengths are shown as Cb plus the stored length, converted and rounded to whole
            ' numbers. A stored 4 with Cb = 16 and dUnits = 1 shows "20".
            DcmbTopHighHipLen.Text = CInt((udtMeas.Cb + udtDefault.TopHighHipLen) * udtGlobal.dUnits).ToString
            DcmbTopHipLen.Text = CInt((udtMeas.Cb + udtDefault.TopHipLen) * udtGlobal.dUnits).ToString
            DcmbTopMidThighLen.Text = CInt((udtMeas.Cb + udtDefault.TopMidThighLen) * udtGlobal.dUnits).ToString
            DcmbTopKneeLen.Text = CInt((udtMeas.Cb + udtDefault.TopKneeLen) * udtGlobal.dUnits).ToString

            'Sheath Lengths
            DcmbSheathBlouseLen.Text = CInt((udtMeas.Cb + udtDefault.SheathShortLen) * udtGlobal.dUnits).ToString
            ' These are the inverse of the sheath save step, which subtracted Cb.
            DcmbSheathMiniLen.Text = CInt((udtMeas.Cb + udtDefault.SheathMiniLen) * udtGlobal.dUnits).ToString
            DcmbSheathKneeLen.Text = CInt((udtMeas.Cb + udtDefault.SheathKneeLen) * udtGlobal.dUnits).ToString
            DcmbSheathMidiLen.Text = CInt((udtMeas.Cb + udtDefault.SheathMidiLen) * udtGlobal.dUnits).ToString
            DcmbSheathMaxiLen.Text = CInt((udtMeas.Cb + udtDefault.SheathMaxiLen) * udtGlobal.dUnits).ToString
            DcmbSheathFloorLen.Text = CInt((udtMeas.Cb + udtDefault.SheathFloorLen) * udtGlobal.dUnits).ToString

            'Skirt Lengths
            DcmbSkirtMiniLen.Text = CInt(udtDefault.SkirtMiniLen * udtGlobal.dUnits).ToString
            ' Skirt lengths are shown with no Cb offset, matching the save, and are rounded to
            ' whole numbers.
            DcmbSkirtKneeLen.Text = CInt(udtDefault.SkirtKneeLen * udtGlobal.dUnits).ToString
            DcmbSkirtMidiLen.Text = CInt(udtDefault.SkirtMidiLen * udtGlobal.dUnits).ToString
            DcmbSkirtMaxiLen.Text = CInt(udtDefault.SkirtMaxiLen * udtGlobal.dUnits).ToString
            DcmbSkirtFloorLen.Text = CInt(udtDefault.SkirtFloorLen * udtGlobal.dUnits).ToString

            'Short Sleeve Lengths
            DcmbSleeveShortLen.Text = Math.Round(udtDefault.SleeveShortLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Sleeve values are rounded to udtGlobal.RoundUnits decimals instead of to whole
            ' numbers. Math.Round sends halves to the even digit by default.
            DcmbSleeveElbowLen.Text = Math.Round(udtDefault.SleeveElbowLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            DcmbSleeveThreeQtrLen.Text = Math.Round(udtDefault.SleeveThreeQtrLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            DcmbSleeveWristLen.Text = Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            DcmbSleeveShortHem.Text = Math.Round(udtDefault.SleeveShortHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            DcmbSleeveElbowHem.Text = Math.Round(udtDefault.SleeveElbowHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            DcmbSleeveThreeQtrHem.Text = Math.Round(udtDefault.SleeveThreeQtrHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            DcmbSleeveWristHem.Text = Math.Round(udtDefault.SleeveWristHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Pant Lengths
            'Short Lengths
            DcmbPantShortsHem.Text = CInt(udtDefault.PantShortsHem * udtGlobal.dUnits).ToString
            ' Pant hems and lengths are rounded to whole numbers by CInt.
            DcmbPantBermudaHem.Text = CInt(udtDefault.PantBermudaHem * udtGlobal.dUnits).ToString
            DcmbPantKneeHem.Text = CInt(udtDefault.PantKneeHem * udtGlobal.dUnits).ToString
            DcmbPantCapriHem.Text = CInt(udtDefault.PantCapriHem * udtGlobal.dUnits).ToString
            DcmbPantAnkleHem.Text = CInt(udtDefault.PantAnkleHem * udtGlobal.dUnits).ToString

            DcmbPantShortsLen.Text = CInt(udtDefault.PantShortsLen * udtGlobal.dUnits).ToString
            DcmbPantBermudaLen.Text = CInt(udtDefault.PantBermudaLen * udtGlobal.dUnits).ToString
            DcmbPantKneeLen.Text = CInt(udtDefault.PantKneeLen * udtGlobal.dUnits).ToString
            DcmbPantCapriLen.Text = CInt(udtDefault.PantCapriLen * udtGlobal.dUnits).ToString
            DcmbPantAnkleLen.Text = CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits).ToString

            'Sleeve Length Buttons
            If Not DSleeveLengthBtns(udtStyle.SleeveLenOption) Is Nothing Then

                ' The option value is used as an index into the button array. A Nothing entry is
                ' skipped. An index outside the array throws and is reported through the Catch,
                ' and the remaining buttons are not set.
                DSleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            End If

            'Pant Length Buttons
            If Not DCrotchCutBtns(udtDefault.PantCrotchCut) Is Nothing Then

                ' The crotch cut button is chosen from udtDefault, while the other buttons are
                ' chosen from udtStyle options.
                DCrotchCutBtns(udtDefault.PantCrotchCut).Checked = True
            End If
            ' The pant length button follows udtStyle.PantLenOption, which SetNewDesignGlobals
            ' copies from udtDefault.
            If Not DPantLengthBtns(udtStyle.PantLenOption) Is Nothing Then
                DPantLengthBtns(udtStyle.PantLenOption).Checked = True
            End If

            'Skirt Length Buttons
            If Not DSkirtLengthBtns(udtStyle.SkirtLenOption) Is Nothing Then

                ' Checking a button here goes through its Checked setter, as a user click would.
                DSkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
            End If

            'Sheath Length Buttons
            If Not DSheathLengthBtns(udtStyle.SheathLenOption) Is Nothing Then

                ' The sheath button follows udtStyle.SheathLenOption. SetNewDesignGlobals sets
                ' this option to 1 for blouses and jackets.
                DSheathLengthBtns(udtStyle.SheathLenOption).Checked = True
            End If
        Catch ex As Exception
            ' Errors are reported with this method's name, and the method returns normally.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
