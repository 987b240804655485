''' <summary>
''' Moves garment design defaults between the defaults form, the shared udtDefault record and the
''' working udtSetting and udtStyle records. SaveDesignDefaultGlobals reads every form field into
''' udtDefault, dividing by udtGlobal.dUnits into stored units. It then pushes the result into the
''' working records through SetNewGlobals and writes one defaults record per ticked garment group.
''' OpenDesignDefaultsWithSettings copies the working records back into udtDefault, limited by
''' giGarmentType, and ResetDesignDefaultsFormControls shows udtDefault on the form by multiplying
''' by dUnits. Sheath lengths have udtMeas.Cb subtracted on save and added back on display, so Cb
''' must not change between the two for the form to show what was typed.
''' </summary>
Module modDesignDefaultSaveGlobals

    ''' <summary>
    ''' Returns True once every selected record is written. On any exception the Catch block logs it
    ''' and shows a message, and the function then ends without a Return, so VB gives the default
    ''' False. Fields assigned and records written before the failure stay changed. Any field that
    ''' is empty or not numeric makes the implicit string-to-number conversion or CInt throw, which
    ''' is what reaches the Catch.
    ''' </summary>
    Friend Function SaveDesignDefaultGlobals() As Boolean
        Try

            ' Under iUnits 0 the seam combo value is stored as typed. Under iUnits 1 only the
            ' listed combo values are accepted, through the lookup below.
            Select Case udtGlobal.iUnits
                Case 0
                    udtDefault.SeamAll = CDbl(frmDefaults.cmbSeams.Text)
                Case 1
                    ' Maps each fixed combo entry to a stored seam allowance; for example "1.3"
                    ' becomes 0.5 and "2.5" becomes 0.875. There is no Case Else, so any other
                    ' value leaves SeamAll at whatever it held before.
                    Select Case CDbl(cmbSeams.Text)
                        Case 0
                            udtDefault.SeamAll = 0
                        Case 0.3
                            udtDefault.SeamAll = 0.125
                        Case 0.6
                            udtDefault.SeamAll = 0.25
                        Case 1
                            udtDefault.SeamAll = 0.375
                        Case 1.3
                            udtDefault.SeamAll = 0.5
                        Case 1.6
                            udtDefault.SeamAll = 0.625
                        Case 2
                            udtDefault.SeamAll = 0.75
                        Case 2.5
                            udtDefault.SeamAll = 0.875
                        Case 3
                            udtDefault.SeamAll = 1
                    End Select

            End Select

            ' Facing and hem widths are divided by dUnits only under iUnits 1. Under iUnits 0 they
            ' are stored as typed, unlike every field after this block, which is always divided.
            Select Case udtGlobal.iUnits
                Case 0
                    udtDefault.FacingWidth = frmDefaults.cmbFacings.Text
                    udtDefault.HemWidth = frmDefaults.cmbHem.Text
                Case 1
                    udtDefault.FacingWidth = frmDefaults.cmbFacings.Text / udtGlobal.dUnits
                    udtDefault.HemWidth = frmDefaults.cmbHem.Text / udtGlobal.dUnits


            End Select
            udtDefault.Notes = frmDefaults.rtfNotes.Text
            udtDefault.CollarWidth = frmDefaults.cmbCollar.Text / udtGlobal.dUnits
            udtDefault.SleeveHemWidth = frmDefaults.cmbSleeveHemWidth.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowDepth = frmDefaults.cmbSleeveElbowDepth.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowCir = frmDefaults.cmbSleeveElbowCir.Text / udtGlobal.dUnits
            udtDefault.SleeveCuffWidth = frmDefaults.cmbSleeveCuffWidth.Text / udtGlobal.dUnits
            udtDefault.SleeveCuffLength = frmDefaults.cmbSleeveCuffLength.Text / udtGlobal.dUnits
            udtDefault.SleeveCapHeight = frmDefaults.cmbSleeveCapHeight.Text / udtGlobal.dUnits
            udtDefault.WaistbandWidth = frmDefaults.cmbWaistband.Text / udtGlobal.dUnits
            udtDefault.KneeWidth = frmDefaults.cmbKneeWidth.Text / udtGlobal.dUnits
            ' The text is first rounded to a whole number, then divided, then rounded again, using
            ' VB's round-half-to-even. With dUnits 2, "7" becomes 7 / 2 = 3.5, which rounds to 4;
            ' "7.4" is cut to 7 before the division.
            udtDefault.KneeDepth = CInt(CInt(frmDefaults.cmbKneeDepth.Text) / udtGlobal.dUnits)
            udtDefault.PantFlare = CInt(CInt(frmDefaults.cmbPantFlare.Text) / udtGlobal.dUnits)

            ' KneeDepth has just been set above, so this fallback must stay after it. For garment
            ' types other than 2, 13 and 14, SheathFinLength is overwritten again further down.
            If udtDefault.SheathFinLength = 0 Then udtDefault.SheathFinLength = udtDefault.KneeDepth
            If udtDefault.FinLength = 0 Then udtDefault.FinLength = udtDefault.HipDepth

            udtDefault.HemFlare = CInt(CInt(frmDefaults.cmbFlare.Text) / udtGlobal.dUnits)
            udtDefault.CfExtension = frmDefaults.cmbCfExtension.Text / udtGlobal.dUnits
            udtDefault.CbExtension = frmDefaults.cmbCbExtension.Text / udtGlobal.dUnits
            udtDefault.PktOpen = frmDefaults.cmbPktOpen.Text / udtGlobal.dUnits
            udtDefault.PktDepth = frmDefaults.cmbPktDepth.Text / udtGlobal.dUnits
            udtDefault.BagDepth = frmDefaults.cmbPktBag.Text / udtGlobal.dUnits
            udtDefault.PantAnkleLen = CInt(CInt(frmDefaults.cmbPantAnkle.Text) / udtGlobal.dUnits)
            udtDefault.PantAnkleHem = frmDefaults.cmbPantAnkleHem.Text / udtGlobal.dUnits
            udtDefault.PantBermudaLen = CInt(CInt(frmDefaults.cmbPantBermuda.Text) / udtGlobal.dUnits)
            udtDefault.PantBermudaHem = frmDefaults.cmbPantBermudaHem.Text / udtGlobal.dUnits
            udtDefault.PantCapriLen = CInt(CInt(frmDefaults.cmbPantCapri.Text) / udtGlobal.dUnits)
            udtDefault.PantCapriHem = frmDefaults.cmbPantCapriHem.Text / udtGlobal.dUnits
            udtDefault.PantKneeLen = CInt(CInt(frmDefaults.cmbPantKnee.Text) / udtGlobal.dUnits)
            udtDefault.PantKneeHem = frmDefaults.cmbPantKneeHem.Text / udtGlobal.dUnits
            udtDefault.PantShortsLen = CInt(CInt(frmDefaults.cmbPantShorts.Text) / udtGlobal.dUnits)
            udtDefault.PantShortsHem = frmDefaults.cmbPantShortsHem.Text / udtGlobal.dUnits

            ' PantsFinLength takes the same ankle-length combo as PantAnkleLen, so the two always
            ' match after a save.
            udtDefault.PantsFinLength = CInt(CInt(frmDefaults.cmbPantAnkle.Text) / udtGlobal.dUnits)

            ' Reads the same combo as PantAnkleHem but rounds to a whole number, so the two can
            ' differ by the fraction that CInt drops.
            udtDefault.PantHemCir = CInt(CInt(frmDefaults.cmbPantAnkleHem.Text) / udtGlobal.dUnits)

            udtDefault.SleeveElbowLen = frmDefaults.cmbSleeveElbowLen.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowHem = frmDefaults.cmbSleeveElbowHem.Text / udtGlobal.dUnits
            udtDefault.SleeveShortLen = frmDefaults.cmbSleeveShort.Text / udtGlobal.dUnits
            udtDefault.SleeveShortHem = frmDefaults.cmbSleeveShortHem.Text / udtGlobal.dUnits
            udtDefault.SleeveThreeQtrLen = frmDefaults.cmbSleeveThree.Text / udtGlobal.dUnits
            udtDefault.SleeveThreeQtrHem = frmDefaults.cmbSleeveThreeHem.Text / udtGlobal.dUnits
            udtDefault.SleeveWristLen = frmDefaults.cmbSleeveWrist.Text / udtGlobal.dUnits
            udtDefault.SleeveWristHem = frmDefaults.cmbSleeveWristHem.Text / udtGlobal.dUnits

            'sleeve and Garment Lengths
            udtDefault.SleeveUnderarmLength = frmDefaults.cmbSleeveWrist.Text / udtGlobal.dUnits
            ' Like SleeveUnderarmLength on the line above, this copies the wrist-length value, so
            ' wrist length and wrist hem set the underarm length and hem circumference as well.
            udtDefault.SleeveHemCir = frmDefaults.cmbSleeveWristHem.Text / udtGlobal.dUnits
            udtDefault.SkirtMiniLen = CInt(CInt(frmDefaults.cmbSkirtMini.Text) / udtGlobal.dUnits)
            udtDefault.SkirtKneeLen = CInt(CInt(frmDefaults.cmbSkirtKnee.Text) / udtGlobal.dUnits)
            udtDefault.SkirtMidiLen = CInt(CInt(frmDefaults.cmbSkirtMidi.Text) / udtGlobal.dUnits)
            udtDefault.SkirtMaxiLen = CInt(CInt(frmDefaults.cmbSkirtMaxi.Text) / udtGlobal.dUnits)
            udtDefault.SkirtFloorLen = CInt(CInt(frmDefaults.cmbSkirtFloor.Text) / udtGlobal.dUnits)


            ' Overwrites any FinLength set by the HipDepth fallback earlier, so after this line
            ' FinLength always holds the converted knee skirt length, unless the garment-type
            ' branch below replaces it.
            udtDefault.FinLength = CInt(CInt(frmDefaults.cmbSkirtKnee.Text) / udtGlobal.dUnits)
            ' Sheath lengths are stored as the converted combo value minus udtMeas.Cb.
            ' ResetDesignDefaultsFormControls adds Cb back, so with dUnits 1 and Cb 40, a typed 90
            ' is stored as 50 and shown again as 90.
            udtDefault.SheathShortLen = CInt(CInt(frmDefaults.cmbSheathBlouse.Text) / udtGlobal.dUnits) - udtMeas.Cb
            udtDefault.SheathMiniLen = CInt(CInt(frmDefaults.cmbSheathMini.Text) / udtGlobal.dUnits) - udtMeas.Cb
            udtDefault.SheathKneeLen = CInt(CInt(frmDefaults.cmbSheathKnee.Text) / udtGlobal.dUnits) - udtMeas.Cb
            udtDefault.SheathMidiLen = CInt(CInt(frmDefaults.cmbSheathMidi.Text) / udtGlobal.dUnits) - udtMeas.Cb
            udtDefault.SheathMaxiLen = CInt(CInt(frmDefaults.cmbSheathMaxi.Text) / udtGlobal.dUnits) - udtMeas.Cb
            udtDefault.SheathFloorLen = CInt(CInt(frmDefaults.cmbSheathFloor.Text) / udtGlobal.dUnits) - udtMeas.Cb
            ' Garment types 2, 13 and 14 take FinLength from the blouse-length sheath combo. All
            ' other types instead set SheathFinLength from the knee combo. Both subtract Cb
            ' rounded to a whole number, unlike the sheath lengths above, which subtract Cb
            ' unrounded.
            If giGarmentType = 2 Or giGarmentType = 13 Or giGarmentType = 14 Then
                udtDefault.FinLength = CInt(CInt(frmDefaults.cmbSheathBlouse.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)
            Else
                udtDefault.SheathFinLength = CInt(CInt(frmDefaults.cmbSheathKnee.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)
            End If
            ' Runs before any record is written, so the working udtSetting and udtStyle values,
            ' and the derived lengths it recalculates, match the form whether or not any save flag
            ' is set.
            SetNewGlobals()
            ' The same udtDefault is written once per ticked flag. Only GarmentType is changed
            ' before each check-then-update-or-insert pair: 0 for this temporary record, 1 for
            ' slopers, and 2 to 14 for the groups below. Codes 7, 9, 10 and 11 are never written
            ' here.
            If gbSaveDefaults = True Then
                udtDefault.GarmentType = 0
                If CheckforTempDesignDefaultsRecord() = True Then UpdateTempDesignDefaults() Else SaveTempDesignDefaults()
            End If
            ' Only the sloper branch calls SetSloperOverlayGlobals, after setting GarmentType to 1
            ' and before its own check, so whatever that call changes is already in place for
            ' every later branch.
            If gbSaveSlopers = True Then
                udtDefault.GarmentType = 1
                SetSloperOverlayGlobals()
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If

            If gbSaveBlouses = True Then
                udtDefault.GarmentType = 2
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveDresses = True Then
                udtDefault.GarmentType = 3
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveJackets = True Then
                udtDefault.GarmentType = 4
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveJumpsuits = True Then
                udtDefault.GarmentType = 5
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSavePants = True Then
                udtDefault.GarmentType = 6
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveSkirts = True Then
                udtDefault.GarmentType = 8
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveSwimwear = True Then
                udtDefault.GarmentType = 12
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveInfants = True Then
                udtDefault.GarmentType = 13
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveToddlers = True Then
                udtDefault.GarmentType = 14
                If CheckforDesignDefaultsRecord() = True Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            ' Reached only if every conversion and every record call above completed without an
            ' exception.
            Return True
        Catch excError As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, excError)
            ' The message tells the user to fill in every field, since a blank or non-numeric
            ' entry is the conversion failure that most often lands here.
            CustomBox("The design defaults were not saved. Please enter a number in every field and save again.", 1)
        End Try

    End Function


    ''' <summary>
    ''' Copies udtDefault into the working udtSetting and udtStyle records, then recalculates
    ''' lengths from them. The sheath and skirt helpers run only for their garment types, while
    ''' sleeve and pant lengths are recalculated for every type.
    ''' </summary>
    Friend Sub SetNewGlobals()


        udtStyle.CrotchCut = udtDefault.PantCrotchCut
        udtStyle.WaistFit = udtDefault.WaistFit
        udtSetting.SeamAll = udtDefault.SeamAll
        udtSetting.FacingWidth = udtDefault.FacingWidth
        udtSetting.HemWidth = udtDefault.HemWidth
        udtSetting.SleeveHemWidth = udtDefault.SleeveHemWidth

        udtSetting.SleeveCapHeight = udtDefault.SleeveCapHeight
        udtSetting.SleeveElbowDepth = udtDefault.SleeveElbowDepth
        udtSetting.SleeveElbowCir = udtDefault.SleeveElbowCir
        udtSetting.SleeveCuffWidth = udtDefault.SleeveCuffWidth
        udtSetting.SleeveCuffLength = udtDefault.SleeveCuffLength
        udtSetting.CollarWidth = udtDefault.CollarWidth
        udtSetting.WaistbandWidth = udtDefault.WaistbandWidth

        udtSetting.KneeCir = udtDefault.KneeWidth
        ' A zero KneeDepth is replaced by half of gdSideseam, and the result is written back into
        ' udtDefault as well as udtSetting. For example, gdSideseam 41 gives 20.5, which CInt
        ' rounds to even, 20.
        If udtDefault.KneeDepth = 0 Then udtDefault.KneeDepth = CInt(gdSideseam * 0.5)
        udtSetting.KneeDepth = udtDefault.KneeDepth

        udtSetting.PantFlare = udtDefault.PantFlare
        udtStyle.CrotchCut = udtDefault.PantCrotchCut

        udtSetting.HemFlare = udtDefault.HemFlare
        udtSetting.CfExtension = udtDefault.CfExtension
        udtSetting.CbExtension = udtDefault.CbExtension

        udtSetting.PktOpen = udtDefault.PktOpen
        udtSetting.PktDepth = udtDefault.PktDepth
        udtSetting.BagDepth = udtDefault.BagDepth
        udtStyle.SleeveLenOption = udtDefault.SleeveLengthOption
        udtStyle.SkirtLenOption = udtDefault.SkirtLenOption
        udtStyle.SheathLenOption = udtDefault.SheathLenOption
        udtStyle.PantLenOption = udtDefault.PantLengthOption
        ' Types 2, 4 and 14 force SheathLenOption to 1, overriding the default copied just above,
        ' before the default sheath length and then the sheath length are calculated. Types 3 and
        ' 8 do the same in order for skirts. Types 5, 6 and 7 add nothing.
        Select Case giGarmentType
            Case 2, 4, 14
                udtStyle.SheathLenOption = 1
                GetDefaultSheathLength()
                GetSheathLength()

            Case 3, 8
                GetDefaultSkirtLength()
                GetSkirtLength()
            Case 5
            Case 6
            Case 7
        End Select
        ' These run for every garment type, after any sheath or skirt work above.
        GetSleeveLength()
        GetPantLength()
    End Sub

    ''' <summary>
    ''' Reverse of SetNewGlobals: copies the current working values back into udtDefault so the
    ''' defaults start from them. Seam, facing, hem and pocket fields are always copied. Other
    ''' groups are copied only for matching giGarmentType values, and fields outside the matching
    ''' groups keep their old udtDefault values.
    ''' </summary>
    Friend Sub OpenDesignDefaultsWithSettings()
        udtDefault.SeamAll = udtSetting.SeamAll
        udtDefault.FacingWidth = udtSetting.FacingWidth
        udtDefault.HemWidth = udtSetting.HemWidth
        ' Sleeve, collar, flare, extension and length-option fields are copied for types 2, 3, 4,
        ' 5, 13 and 14.
        Select Case giGarmentType
            Case 2, 3, 4, 5, 13, 14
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
        ' A separate Select, so types 5, 13 and 14 match here as well as in the block above and
        ' also receive the pant and waistband fields. Type 6 gets only the pant group, and type 8
        ' gets only the skirt subset.
        Select Case giGarmentType
            Case 5, 6, 13, 14
                udtDefault.WaistbandWidth = udtSetting.WaistbandWidth
                udtDefault.KneeWidth = udtSetting.KneeCir
                udtDefault.KneeDepth = udtSetting.KneeDepth
                udtDefault.PantFlare = udtSetting.PantFlare
                udtDefault.PantCrotchCut = udtStyle.CrotchCut
                udtDefault.PantLengthOption = udtStyle.PantLenOption

            Case 8
                udtDefault.HemFlare = udtSetting.HemFlare
                udtDefault.FlareDepth = udtSetting.FlareDepth
                udtDefault.CfExtension = udtSetting.CfExtension
                udtDefault.CbExtension = udtSetting.CbExtension
                udtDefault.SkirtLenOption = udtStyle.SkirtLenOption

        End Select

        ' Pocket values are copied for every garment type, including types that match neither
        ' Select above.
        udtDefault.PktOpen = udtSetting.PktOpen
        udtDefault.PktDepth = udtSetting.PktDepth
        udtDefault.BagDepth = udtSetting.BagDepth
    End Sub
    ''' <summary>
    ''' Fills the defaults form from udtDefault by multiplying each stored value by dUnits, which
    ''' undoes the divisions in SaveDesignDefaultGlobals. Any exception is only logged, with no
    ''' dialog, and controls filled before the failing line keep their new text.
    ''' </summary>
    Friend Sub ResetDesignDefaultsFormControls()
        Try

            'garment settings

            cmbSeams.Text = (udtDefault.SeamAll * udtGlobal.dUnits).ToString
            ' Unlike the save path, facing and hem are multiplied by dUnits here whatever iUnits
            ' is.
            cmbFacings.Text = (udtDefault.FacingWidth * udtGlobal.dUnits).ToString
            cmbHemWidth.Text = (udtDefault.HemWidth * udtGlobal.dUnits).ToString()
            cmbSleeveHemWidth.Text = (udtDefault.SleeveHemWidth * udtGlobal.dUnits).ToString()
            cmbSleeveElbowDepth.Text = (udtDefault.SleeveElbowDepth * udtGlobal.dUnits).ToString()
            cmbSleeveElbowCir.Text = (udtDefault.SleeveElbowCir * udtGlobal.dUnits).ToString()
            cmbSleeveCuffWidth.Text = (udtDefault.SleeveCuffWidth * udtGlobal.dUnits).ToString()
            cmbSleeveCuffLength.Text = (udtDefault.SleeveCuffLength * udtGlobal.dUnits).ToString()
            cmbSleeveCapHeight.Text = (udtDefault.SleeveCapHeight * udtGlobal.dUnits).ToString()
            cmbCollar.Text = (udtDefault.CollarWidth * udtGlobal.dUnits).ToString()
            cmbWaistband.Text = (udtDefault.WaistbandWidth * udtGlobal.dUnits).ToString()

            cmbKneeWidth.Text = (udtDefault.KneeWidth * udtGlobal.dUnits).ToString()
            cmbKneeDepth.Text = (udtDefault.KneeDepth * udtGlobal.dUnits).ToString()
            cmbPantFlare.Text = (udtDefault.PantFlare * udtGlobal.dUnits).ToString()
            cmbFlare.Text = (udtDefault.HemFlare * udtGlobal.dUnits).ToString()

            ' Each option value is used as an index into its button array. A value outside the
            ' array throws, which skips every control after this line. Sleeve, pant, skirt and
            ' sheath options come from udtStyle, but crotch cut comes from udtDefault.
            DSleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

            DCrotchCutBtns(udtDefault.PantCrotchCut).Checked = True
            DPantLengthBtns(udtStyle.PantLenOption).Checked = True


            DSkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
            DSheathLengthBtns(udtStyle.SheathLenOption).Checked = True

            cmbCfExtension.Text = (udtDefault.CfExtension * udtGlobal.dUnits).ToString()
            cmbCbExtension.Text = (udtDefault.CbExtension * udtGlobal.dUnits).ToString()

            cmbPktOpen.Text = (udtDefault.PktOpen * udtGlobal.dUnits).ToString()
            cmbPktDepth.Text = (udtDefault.PktDepth * udtGlobal.dUnits).ToString()
            cmbPktBag.Text = (udtDefault.BagDepth * udtGlobal.dUnits).ToString()

            ' Adds udtMeas.Cb back to each stored sheath length before converting, then rounds to
            ' a whole number for display.
            DcmbSheathBlouseLen.Text = CInt((udtMeas.Cb + udtDefault.SheathShortLen) * udtGlobal.dUnits).ToString()
            DcmbSheathMiniLen.Text = CInt((udtMeas.Cb + udtDefault.SheathMiniLen) * udtGlobal.dUnits).ToString()
            DcmbSheathKneeLen.Text = CInt((udtMeas.Cb + udtDefault.SheathKneeLen) * udtGlobal.dUnits).ToString()
            DcmbSheathMidiLen.Text = CInt((udtMeas.Cb + udtDefault.SheathMidiLen) * udtGlobal.dUnits).ToString()
            DcmbSheathMaxiLen.Text = CInt((udtMeas.Cb + udtDefault.SheathMaxiLen) * udtGlobal.dUnits).ToString()
            DcmbSheathFloorLen.Text = CInt((udtMeas.Cb + udtDefault.SheathFloorLen) * udtGlobal.dUnits).ToString()


            ' Skirt lengths are stored without any Cb offset, so they are only converted and
            ' rounded to whole numbers.
            DcmbSkirtMiniLen.Text = CInt(udtDefault.SkirtMiniLen * udtGlobal.dUnits).ToString()
            DcmbSkirtKneeLen.Text = CInt((udtDefault.SkirtKneeLen) * udtGlobal.dUnits).ToString()
            DcmbSkirtMidiLen.Text = CInt((udtDefault.SkirtMidiLen) * udtGlobal.dUnits).ToString()
            DcmbSkirtMaxiLen.Text = CInt((udtDefault.SkirtMaxiLen) * udtGlobal.dUnits).ToString()
            DcmbSkirtFloorLen.Text = CInt((udtDefault.SkirtFloorLen) * udtGlobal.dUnits).ToString()

            ' Sleeve values keep udtGlobal.RoundUnits decimal places. Math.Round defaults to
            ' round-half-to-even, whereas the skirt, sheath and pant fields are shown as whole
            ' numbers.
            DcmbSleeveShortLen.Text = Math.Round(udtDefault.SleeveShortLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            DcmbSleeveElbowLen.Text = Math.Round(udtDefault.SleeveElbowLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            DcmbSleeveThreeQtrLen.Text = Math.Round(udtDefault.SleeveThreeQtrLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            DcmbSleeveWristLen.Text = Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            DcmbSleeveShortHem.Text = Math.Round(udtDefault.SleeveShortHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            DcmbSleeveElbowHem.Text = Math.Round(udtDefault.SleeveElbowHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            DcmbSleeveThreeQtrHem.Text = Math.Round(udtDefault.SleeveThreeQtrHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            DcmbSleeveWristHem.Text = Math.Round(udtDefault.SleeveWristHem * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            ' Pant hems and lengths are shown as whole numbers through CInt, even though the hem
            ' fields are saved without rounding.
            DcmbPantShortsHem.Text = CInt(udtDefault.PantShortsHem * udtGlobal.dUnits).ToString()
            DcmbPantBermudaHem.Text = CInt(udtDefault.PantBermudaHem * udtGlobal.dUnits).ToString()
            DcmbPantKneeHem.Text = CInt(udtDefault.PantKneeHem * udtGlobal.dUnits).ToString()
            DcmbPantCapriHem.Text = CInt(udtDefault.PantCapriHem * udtGlobal.dUnits).ToString()
            DcmbPantAnkleHem.Text = CInt(udtDefault.PantAnkleHem * udtGlobal.dUnits).ToString()

            DcmbPantShortsLen.Text = CInt((udtDefault.PantShortsLen) * udtGlobal.dUnits).ToString()
            DcmbPantBermudaLen.Text = CInt((udtDefault.PantBermudaLen) * udtGlobal.dUnits).ToString()
            DcmbPantKneeLen.Text = CInt((udtDefault.PantKneeLen) * udtGlobal.dUnits).ToString()
            DcmbPantCapriLen.Text = CInt((udtDefault.PantCapriLen) * udtGlobal.dUnits).ToString()
            DcmbPantAnkleLen.Text = CInt((udtDefault.PantAnkleLen) * udtGlobal.dUnits).ToString()

        Catch excError As Exception
            ' Logs the failure under this method's name without showing a dialog.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, excError)
        End Try

    End Sub
End Module
