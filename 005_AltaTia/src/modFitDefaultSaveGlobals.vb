' Moves fit-default values between the form's controls, the udtDefault record, the udtSetting,
' udtStyle and udtShell globals, and stored fit-default records. SaveFitDefaultGlobals reads the
' form's controls into udtDefault in stored units. It then calls SetNewFitDefaultsGlobals, which
' adjusts two fields and pushes the values into udtSetting and udtStyle, and writes one record per
' garment flag that is set; when slopers are selected it fills udtShell through
' SetSloperOverlayGlobals first. OpenFitDefaultsWithSettings works the other way, copying current
' settings back into udtDefault by garment type, and ResetFitGarmentDefaultsFormControls shows
' udtDefault on the form by inverting the save conversions. All of it works through module-level
' globals, so the order of calls decides which values each step sees.
Imports AltaTia.modDefaultsStructures
Module modFitDefaultSaveGlobals
#Region "subs"
    ''' <summary>
    ''' Most combo texts are divided by udtGlobal.dUnits to turn displayed values into stored units;
    ''' with dUnits 2, an entry of 10 stores 5. The Text values are converted to numbers implicitly,
    ''' so a text that won't convert, such as an empty one, throws and jumps to the Catch. The
    ''' fields after it are then left unread and no record is written.
    ''' </summary>
    Friend Sub SaveFitDefaultGlobals()
        Try
            'Measurement Defaults
            udtDefault.FitNotes = rtfNotes.Text
            udtDefault.ChestEase = cmbChestEase.Text / udtGlobal.dUnits
            udtDefault.WaistEase = cmbWaistEase.Text / udtGlobal.dUnits
            udtDefault.HipEase = cmbHipEase.Text / udtGlobal.dUnits
            udtDefault.CrotchEase = cmbCrotchEase.Text / udtGlobal.dUnits
            udtDefault.SideArmPoint = cmbSideArmPoint.Text / udtGlobal.dUnits
            udtDefault.ArmDrop = cmbArmhole.Text / udtGlobal.dUnits
            udtDefault.ShoulderHeight = cmbShoulderHeight.Text / udtGlobal.dUnits
            udtDefault.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
            udtDefault.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits
            udtDefault.SleeveLength = cmbSleeveLength.Text / udtGlobal.dUnits
            udtDefault.SleeveHemCir = cmbSleeveHemCir.Text / udtGlobal.dUnits
            udtDefault.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits
            udtDefault.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
            udtDefault.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
            udtDefault.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits
            udtDefault.UFDartLength = cmbFUDartLength.Text / udtGlobal.dUnits
            udtDefault.UBDartLength = cmbBUDartLength.Text / udtGlobal.dUnits
            udtDefault.LFDartLength = cmbFLDartLength.Text / udtGlobal.dUnits
            udtDefault.LBDartLength = cmbBLDartLength.Text / udtGlobal.dUnits
            udtDefault.FDartPosition = cmbFDartPosition.Text / udtGlobal.dUnits
            udtDefault.BDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            udtDefault.FTorsoDartPosition = cmbFTorsoDartPosition.Text / udtGlobal.dUnits
            udtDefault.BTorsoDartPosition = cmbBTorsoDartPosition.Text / udtGlobal.dUnits
            udtDefault.SSMove = cmbSsMove.Text / udtGlobal.dUnits
            udtDefault.CfDrop = cmbCfDrop.Text / udtGlobal.dUnits
            udtDefault.CbDrop = cmbCbDrop.Text / udtGlobal.dUnits
            udtDefault.SsDrop = cmbSsDrop.Text / udtGlobal.dUnits
            udtDefault.FCrotchExt = cmbFCrotchExt.Text / udtGlobal.dUnits
            udtDefault.BCrotchExt = cmbBCrotchExt.Text / udtGlobal.dUnits
            udtDefault.LowWaist = cmbLowWaist.Text / udtGlobal.dUnits
            udtDefault.HipShape = cmbHipShape.Text / udtGlobal.dUnits
            udtDefault.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
            ' The eight spin-edit values are stored as entered, without the dUnits division, and
            ' ResetFitGarmentDefaultsFormControls writes them back unscaled, so the two routines
            ' stay inverse.
            udtDefault.FChestLevel = seFArmUpDown.Text
            udtDefault.BChestLevel = seBArmUpDown.Text
            udtDefault.FChestWidth = seFArmLeftRight.Text
            udtDefault.BChestWidth = seBArmLeftRight.Text
            udtDefault.FCrotchHeight = seFPantUpDown.Text
            udtDefault.FCrotchWidth = seFPantLeftRight.Text
            udtDefault.BCrotchHeight = seBPantUpDown.Text
            udtDefault.BCrotchWidth = seBPantLeftRight.Text
            ' The shell length is stored relative to Cb. For example, with dUnits 1, an entry of
            ' 30 and Cb 16.5 gives 13.5, which the whole-number field stores as 14.
            udtDefault.ShellFinLength = cmbShellLength.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.ShellSleeveLength = cmbShellSleeveLength.Text / udtGlobal.dUnits
            udtDefault.ShellSleeveHemCir = cmbShellSleeveHemCir.Text / udtGlobal.dUnits
            udtDefault.ShellKneeWidth = cmbShellKneeWidth.Text / udtGlobal.dUnits
            udtDefault.ShellKneeDepth = cmbShellKneeDepth.Text / udtGlobal.dUnits
            ' Unlike its neighbours, the pant length is rounded to a whole number by CInt before
            ' the unit division, so 30.6 becomes 31 and then 31 / dUnits; CInt rounds halves to
            ' even, so 30.5 gives 30.
            udtDefault.ShellPantLength = CInt(cmbShellPantLength.Text) / udtGlobal.dUnits
            udtDefault.ShellPantHemCir = cmbShellPantHemCir.Text / udtGlobal.dUnits

            ' Must run after every udtDefault field above is filled and before any save, because
            ' it also raises LowWaist and limits HipDepth inside udtDefault, so the records
            ' written below carry those adjusted values.
            SetNewFitDefaultsGlobals()

            ' Each flag below sets udtDefault.GarmentType to its code before a
            ' check-then-update-or-insert, so the same values go out once per selected code, in
            ' this order. Code 0 uses the separate temp-record calls; the other codes share the
            ' fit-defaults record calls.
            If gbSaveDefaults = True Then
                udtDefault.GarmentType = 0
                If CheckforTempFitDefaultsRecord() = True Then
                    UpdateTempFitDefaults()
                Else
                    SaveTempFitDefaults()
                End If
            End If

            If gbSaveSlopers = True Then
                udtDefault.GarmentType = 1
                ' Only the sloper code fills udtShell, and it does so after
                ' SetNewFitDefaultsGlobals has adjusted udtDefault.
                SetSloperOverlayGlobals()
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveBlouses = True Then
                udtDefault.GarmentType = 2
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveDresses = True Then
                udtDefault.GarmentType = 3
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveJackets = True Then
                udtDefault.GarmentType = 4
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveJumpsuits = True Then
                udtDefault.GarmentType = 5
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSavePants = True Then
                udtDefault.GarmentType = 6
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveSkirts = True Then
                udtDefault.GarmentType = 8
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveSwimwear = True Then
                udtDefault.GarmentType = 12
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveToddlers = True Then
                udtDefault.GarmentType = 14
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveInfants = True Then
                udtDefault.GarmentType = 13
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

        Catch ex As Exception
            ' GetCurrentMethod reports this procedure's own name, so GeneralError is told which
            ' routine failed.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies udtDefault into the udtSetting and udtStyle globals and derives the working slopes
    ''' and the front/back offsets from it. LowWaist and HipDepth are corrected in udtDefault itself
    ''' before they are copied, so a caller that saves udtDefault afterwards stores the corrected
    ''' values.
    ''' </summary>
    Friend Sub SetNewFitDefaultsGlobals()
        'called from SaveFitDefaultGlobals
        'puts udtDefault global values into udtSetting global values

        If udtDefault.LowWaist < udtMeas.WaistCir Then
            udtDefault.LowWaist = udtMeas.WaistCir
        End If


        udtSetting.ChestEase = udtDefault.ChestEase
        udtSetting.WaistEase = udtDefault.WaistEase
        udtSetting.HipEase = udtDefault.HipEase
        udtSetting.CrotchEase = udtDefault.CrotchEase
        udtSetting.SideArmPoint = udtDefault.SideArmPoint
        udtSetting.Armdrop = udtDefault.ArmDrop
        ' ArmDrop feeds both Armdrop and ArmDropSetting, so the two start out equal.
        udtSetting.ArmDropSetting = udtDefault.ArmDrop
        udtSetting.ShoulderLength = udtDefault.ShoulderLength
        udtSetting.ShoulderPoint = udtDefault.ShoulderPoint
        udtSetting.ShoulderHeight = udtDefault.ShoulderHeight
        ' The working slopes are the measured slopes shifted by the shoulder height setting;
        ' FSlope 2 with ShoulderHeight 0.25 gives gdFSlope 2.25.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

        udtSetting.FNeckDepth = udtDefault.FNeckDepth
        udtSetting.BNeckDepth = udtDefault.BNeckDepth
        udtSetting.NeckWidth = udtDefault.NeckWidth
        udtSetting.NeckPoint = udtDefault.NeckPoint
        ' In every branch the front gets the negated value and the back gets the value itself: 0.5
        ' gives front -0.5 and back 0.5, -0.5 gives front 0.5 and back -0.5, and 0 gives 0 for
        ' both.
        If udtSetting.NeckPoint = 0 Then
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf udtSetting.NeckPoint > 0 Then
            udtSetting.FNeckPoint = -udtSetting.NeckPoint
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        ElseIf udtSetting.NeckPoint < 0 Then
            udtSetting.FNeckPoint = System.Math.Abs(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        End If

        ' The shoulder point is split into front and back the same way as the neck point.
        If udtSetting.ShoulderPoint = 0 Then
            udtSetting.FShoulderPoint = 0
            udtSetting.BShoulderPoint = 0
        ElseIf udtSetting.ShoulderPoint > 0 Then
            udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        ElseIf udtSetting.ShoulderPoint < 0 Then
            udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        End If

        udtSetting.UFDartLength = udtDefault.UFDartLength
        udtSetting.UBDartLength = udtDefault.UBDartLength
        udtSetting.LFDartLength = udtDefault.LFDartLength
        udtSetting.LBDartLength = udtDefault.LBDartLength
        ' BShoulderDartLength, the four dart counts and WildCut are not read from the form by
        ' SaveFitDefaultGlobals, so they pass on whatever udtDefault already held; the dart counts
        ' go to udtStyle rather than udtSetting.
        udtSetting.BShoulderDartLength = udtDefault.BShoulderDartLength
        udtSetting.FDartPosition = udtDefault.FDartPosition
        udtSetting.BDartPosition = udtDefault.BDartPosition
        udtSetting.FTorsoDartPosition = udtDefault.FTorsoDartPosition
        udtSetting.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        udtStyle.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtStyle.NumBWaistDarts = udtDefault.NumBWaistDarts
        udtStyle.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtSetting.SSMove = udtDefault.SSMove
        udtSetting.CfDrop = udtDefault.CfDrop
        udtSetting.CbDrop = udtDefault.CbDrop
        udtSetting.SsDrop = udtDefault.SsDrop
        udtSetting.FCrotchExt = udtDefault.FCrotchExt
        udtSetting.BCrotchExt = udtDefault.BCrotchExt
        udtSetting.LowWaist = udtDefault.LowWaist
        udtSetting.HipShape = udtDefault.HipShape
        ' A zero hip depth is replaced by a whole-number eighth of the height before the cap
        ' below, so a derived value is capped too. Height 64 gives 8, and with gdCrotchDepth 9 the
        ' cap of 7 then lowers it to 7.
        If udtDefault.HipDepth = 0 Then
            udtDefault.HipDepth = CInt(udtMeas.Height / 8)
        End If
        If udtDefault.HipDepth > gdCrotchDepth - 2 Then
            udtDefault.HipDepth = gdCrotchDepth - 2
        End If
        udtSetting.HipDepth = udtDefault.HipDepth
        udtStyle.WildCut = udtDefault.WildCut
        udtSetting.FChestLevel = udtDefault.FChestLevel
        udtSetting.BChestLevel = udtDefault.BChestLevel
        udtSetting.FChestWidth = udtDefault.FChestWidth
        udtSetting.BChestWidth = udtDefault.BChestWidth
        udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
        udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
        udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
        udtSetting.BCrotchWidth = udtDefault.BCrotchWidth
    End Sub

    ''' <summary>
    ''' Copies current udtSetting and udtStyle values back into udtDefault, the reverse of
    ''' SetNewFitDefaultsGlobals, choosing fields by giGarmentType. Fields outside the groups that
    ''' match the type keep whatever udtDefault already held. Waist and hip ease, the lower dart
    ''' lengths and hip depth are copied for every type, so a type in none of the three groups, such
    ''' as 12, takes only those.
    ''' </summary>
    Friend Sub OpenFitDefaultsWithSettings()
        Select Case giGarmentType
            ' Bodice fields (chest ease, shoulder, neck, upper darts and chest adjustments) apply
            ' to codes 1 to 5 and 13.
            Case 1, 2, 3, 4, 5, 13
                udtDefault.ChestEase = udtSetting.ChestEase
                udtDefault.SideArmPoint = udtSetting.SideArmPoint
                udtDefault.ArmDrop = udtSetting.Armdrop
                udtDefault.ShoulderHeight = udtSetting.ShoulderHeight
                udtDefault.ShoulderLength = udtSetting.ShoulderLength
                udtDefault.ShoulderPoint = udtSetting.ShoulderPoint
                udtDefault.FNeckDepth = udtSetting.FNeckDepth
                udtDefault.BNeckDepth = udtSetting.BNeckDepth
                udtDefault.NeckWidth = udtSetting.NeckWidth
                udtDefault.NeckPoint = udtSetting.NeckPoint
                udtDefault.UFDartLength = udtSetting.UFDartLength
                udtDefault.UBDartLength = udtSetting.UBDartLength
                udtDefault.NumFTorsoDarts = udtStyle.NumFTorsoDarts
                udtDefault.NumBTorsoDarts = udtStyle.NumBTorsoDarts
                udtDefault.FTorsoDartPosition = udtSetting.FTorsoDartPosition
                udtDefault.BTorsoDartPosition = udtSetting.BTorsoDartPosition
                udtDefault.FChestLevel = udtSetting.FChestLevel
                udtDefault.BChestLevel = udtSetting.BChestLevel
                udtDefault.FChestWidth = udtSetting.FChestWidth
                udtDefault.BChestWidth = udtSetting.BChestWidth
        End Select

        udtDefault.WaistEase = udtSetting.WaistEase
        udtDefault.HipEase = udtSetting.HipEase
        Select Case giGarmentType
            ' Crotch, knee and leg fields apply to codes 1, 5, 6, 13 and 14.
            Case 1, 5, 6, 13, 14
                udtDefault.CrotchEase = udtSetting.CrotchEase
                udtDefault.FCrotchExt = udtSetting.FCrotchExt
                udtDefault.BCrotchExt = udtSetting.BCrotchExt
                udtDefault.WildCut = udtStyle.WildCut
                udtDefault.KneeWidth = udtSetting.KneeCir
                ' A zero knee depth defaults to half of gdSideseam and is also written back into
                ' udtSetting; CInt rounds halves to even, so gdSideseam 41 gives 20 and 42 gives
                ' 21.
                If udtSetting.KneeDepth = 0 Then
                    udtSetting.KneeDepth = CInt(gdSideseam * 0.5)
                End If
                udtDefault.KneeDepth = udtSetting.KneeDepth
                udtDefault.FCrotchHeight = udtSetting.FCrotchHeight
                udtDefault.BCrotchHeight = udtSetting.BCrotchHeight
                udtDefault.FCrotchWidth = udtSetting.FCrotchWidth
                udtDefault.BCrotchWidth = udtSetting.BCrotchWidth
        End Select

        Select Case giGarmentType
            ' Waist-shaping fields and the waist dart counts apply only to codes 6 and 8.
            Case 6, 8
                udtDefault.SSMove = udtSetting.SSMove
                udtDefault.CfDrop = udtSetting.CfDrop
                udtDefault.CbDrop = udtSetting.CbDrop
                udtDefault.SsDrop = udtSetting.SsDrop
                udtDefault.LowWaist = udtSetting.LowWaist
                udtDefault.HipShape = udtSetting.HipShape
                udtDefault.FDartPosition = udtSetting.FDartPosition
                udtDefault.BDartPosition = udtSetting.BDartPosition
                udtDefault.NumFWaistDarts = udtStyle.NumFWaistDarts
                udtDefault.NumBWaistDarts = udtStyle.NumBWaistDarts
        End Select
        udtDefault.LFDartLength = udtSetting.LFDartLength
        udtDefault.LBDartLength = udtSetting.LBDartLength

        ' Here a zero hip depth defaults to gdCrotchDepth - 2 (9 gives 7) and is stored back into
        ' udtSetting, whereas SetNewFitDefaultsGlobals derives its default from height.
        If udtSetting.HipDepth = 0 Then
            udtSetting.HipDepth = gdCrotchDepth - 2
        End If
        udtDefault.HipDepth = udtSetting.HipDepth

    End Sub

    ''' <summary>
    ''' Shows udtDefault on the form by multiplying by udtGlobal.dUnits, undoing the division done
    ''' on save; a stored 5 with dUnits 2 displays as 10. The numbers assigned to Text are converted
    ''' to strings implicitly. Any exception goes to GeneralError, and the controls after the
    ''' failing line keep their previous contents.
    ''' </summary>
    Friend Sub ResetFitGarmentDefaultsFormControls()
        Try
            'Measurement Defaults
            cmbChestEase.Text = udtDefault.ChestEase * udtGlobal.dUnits
            cmbWaistEase.Text = udtDefault.WaistEase * udtGlobal.dUnits
            cmbHipEase.Text = udtDefault.HipEase * udtGlobal.dUnits
            cmbCrotchEase.Text = udtDefault.CrotchEase * udtGlobal.dUnits
            cmbSideArmPoint.Text = udtDefault.SideArmPoint * udtGlobal.dUnits
            cmbArmhole.Text = udtDefault.ArmDrop * udtGlobal.dUnits
            cmbShoulderHeight.Text = udtDefault.ShoulderHeight * udtGlobal.dUnits
            cmbShoulderLength.Text = udtDefault.ShoulderLength * udtGlobal.dUnits
            cmbShoulderPoint.Text = udtDefault.ShoulderPoint * udtGlobal.dUnits
            cmbFNeckDepth.Text = udtDefault.FNeckDepth * udtGlobal.dUnits
            cmbBNeckDepth.Text = udtDefault.BNeckDepth * udtGlobal.dUnits
            cmbNeckWidth.Text = udtDefault.NeckWidth * udtGlobal.dUnits
            cmbNeckPoint.Text = udtDefault.NeckPoint * udtGlobal.dUnits
            cmbFUDartLength.Text = udtDefault.UFDartLength * udtGlobal.dUnits
            cmbBUDartLength.Text = udtDefault.UBDartLength * udtGlobal.dUnits
            cmbFLDartLength.Text = udtDefault.LFDartLength * udtGlobal.dUnits
            cmbBLDartLength.Text = udtDefault.LBDartLength * udtGlobal.dUnits
            cmbFDartPosition.Text = udtDefault.FDartPosition * udtGlobal.dUnits
            cmbBDartPosition.Text = udtDefault.BDartPosition * udtGlobal.dUnits
            cmbFTorsoDartPosition.Text = udtDefault.FTorsoDartPosition * udtGlobal.dUnits
            cmbBTorsoDartPosition.Text = udtDefault.BTorsoDartPosition * udtGlobal.dUnits
            cmbSsMove.Text = udtDefault.SSMove * udtGlobal.dUnits
            cmbCfDrop.Text = udtDefault.CfDrop * udtGlobal.dUnits
            cmbCbDrop.Text = udtDefault.CbDrop * udtGlobal.dUnits
            cmbSsDrop.Text = udtDefault.SsDrop * udtGlobal.dUnits
            cmbFCrotchExt.Text = udtDefault.FCrotchExt * udtGlobal.dUnits
            cmbBCrotchExt.Text = udtDefault.BCrotchExt * udtGlobal.dUnits
            cmbLowWaist.Text = udtDefault.LowWaist * udtGlobal.dUnits
            cmbHipShape.Text = udtDefault.HipShape * udtGlobal.dUnits
            cmbHipDepth.Text = udtDefault.HipDepth * udtGlobal.dUnits
            chkWildCut.Checked = udtDefault.WildCut
            chkZeroEase.Checked = udtDefault.ZeroEase

            'Garment Defaults
            seFArmUpDown.Text = udtDefault.FChestLevel
            seFArmLeftRight.Text = udtDefault.FChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel
            seBArmLeftRight.Text = udtDefault.BChestWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight
            seFPantLeftRight.Text = udtDefault.FCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight
            seBPantLeftRight.Text = udtDefault.BCrotchWidth

            ' The shell fields are written to their controls, inverting the conversion used on
            ' save.
            cmbShellLength.Text = (udtDefault.ShellFinLength + udtMeas.Cb) * udtGlobal.dUnits
            cmbShellSleeveLength.Text = udtDefault.ShellSleeveLength * udtGlobal.dUnits
            cmbShellSleeveHemCir.Text = udtDefault.ShellSleeveHemCir * udtGlobal.dUnits
            cmbShellKneeWidth.Text = udtDefault.ShellKneeWidth * udtGlobal.dUnits
            cmbShellKneeDepth.Text = udtDefault.ShellKneeDepth * udtGlobal.dUnits
            ' The pant length is only multiplied here, because the CInt rounding applied on save
            ' cannot be reversed.
            cmbShellPantLength.Text = udtDefault.ShellPantLength * udtGlobal.dUnits
            cmbShellPantHemCir.Text = udtDefault.ShellPantHemCir * udtGlobal.dUnits

            ' Each dart count is used as an index into its radio button array, and the button at
            ' that index is checked. The Nothing test skips an empty slot, but a count beyond the
            ' array's bounds throws and ends in the Catch.
            If DFTorsoDartBtns(udtDefault.NumFTorsoDarts) IsNot Nothing Then
                DFTorsoDartBtns(udtDefault.NumFTorsoDarts).Checked = True
            End If
            If DBTorsoDartBtns(udtDefault.NumBTorsoDarts) IsNot Nothing Then
                DBTorsoDartBtns(udtDefault.NumBTorsoDarts).Checked = True
            End If
            If DFWaistDartBtns(udtDefault.NumFWaistDarts) IsNot Nothing Then
                DFWaistDartBtns(udtDefault.NumFWaistDarts).Checked = True
            End If
            If DBWaistDartBtns(udtDefault.NumBWaistDarts) IsNot Nothing Then
                DBWaistDartBtns(udtDefault.NumBWaistDarts).Checked = True
            End If

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies udtDefault into udtShell for the sloper overlay and renames some fields on the way:
    ''' HipShape becomes LowHipDepth, ArmDrop becomes ArmDropSetting, and the Shell fields become
    ''' FinLength, SleeveLength, SleeveHem, KneeDepth, KneeWidth, PantsFinLength and PantsHemCir.
    ''' SaveFitDefaultGlobals calls it after SetNewFitDefaultsGlobals, so LowWaist and HipDepth
    ''' arrive already adjusted.
    ''' </summary>
    Friend Sub SetSloperOverlayGlobals()
        'this takes the fit defaults values and sets the garment defaults

        udtShell.ChestEase = udtDefault.ChestEase
        udtShell.WaistEase = udtDefault.WaistEase
        udtShell.HipEase = udtDefault.HipEase
        udtShell.CrotchEase = udtDefault.CrotchEase
        ' FinLength receives the Cb-relative value stored by SaveFitDefaultGlobals, not the length
        ' entered on the form.
        udtShell.FinLength = udtDefault.ShellFinLength
        udtShell.SleeveLength = udtDefault.ShellSleeveLength
        udtShell.SleeveHem = udtDefault.ShellSleeveHemCir
        udtShell.FNeckDepth = udtDefault.FNeckDepth
        udtShell.BNeckDepth = udtDefault.BNeckDepth
        udtShell.NeckPoint = udtDefault.NeckPoint
        udtShell.NeckWidth = udtDefault.NeckWidth
        ' This is the same front/back split as in SetNewFitDefaultsGlobals: the front gets the
        ' negated neck point and the back gets the value itself.
        If udtShell.NeckPoint = 0 Then
            udtShell.FNeckPoint = 0
            udtShell.BNeckPoint = 0
        ElseIf udtShell.NeckPoint > 0 Then
            udtShell.FNeckPoint = -udtShell.NeckPoint
            udtShell.BNeckPoint = udtShell.NeckPoint
        ElseIf udtShell.NeckPoint < 0 Then
            udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
            udtShell.BNeckPoint = udtShell.NeckPoint
        End If
        udtShell.ArmDropSetting = udtDefault.ArmDrop
        udtShell.LFDartLength = udtDefault.LFDartLength
        udtShell.LBDartLength = udtDefault.LBDartLength
        udtShell.UFDartLength = udtDefault.UFDartLength
        udtShell.UBDartLength = udtDefault.UBDartLength
        udtShell.FDartPosition = udtDefault.FDartPosition
        udtShell.BDartPosition = udtDefault.BDartPosition
        udtShell.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtShell.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtShell.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtShell.NumBWaistDarts = udtDefault.NumBWaistDarts
        udtShell.SideArmPoint = udtDefault.SideArmPoint
        udtShell.LowWaist = udtDefault.LowWaist
        udtShell.SsMove = udtDefault.SSMove
        udtShell.CfDrop = udtDefault.CfDrop
        udtShell.CbDrop = udtDefault.CbDrop
        udtShell.SsDrop = udtDefault.SsDrop
        udtShell.FCrotchExt = udtDefault.FCrotchExt
        udtShell.BCrotchExt = udtDefault.BCrotchExt
        udtShell.LowHipDepth = udtDefault.HipShape
        udtShell.HipDepth = udtDefault.HipDepth
        udtShell.KneeDepth = udtDefault.ShellKneeDepth
        udtShell.KneeWidth = udtDefault.ShellKneeWidth
        udtShell.PantsFinLength = udtDefault.ShellPantLength
        udtShell.PantsHemCir = udtDefault.ShellPantHemCir
        udtShell.WildCut = udtDefault.WildCut
        udtShell.FChestWidth = udtDefault.FChestWidth
        udtShell.BChestWidth = udtDefault.BChestWidth
        udtShell.FChestLevel = udtDefault.FChestLevel
        udtShell.BChestLevel = udtDefault.BChestLevel
        udtShell.FCrotchHeight = udtDefault.FCrotchHeight
        udtShell.BCrotchHeight = udtDefault.BCrotchHeight
        udtShell.FCrotchWidth = udtDefault.FCrotchWidth
        udtShell.BCrotchWidth = udtDefault.BCrotchWidth

    End Sub

#End Region

End Module
