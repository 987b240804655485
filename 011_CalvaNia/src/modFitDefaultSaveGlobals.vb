Module modFitDefaultSaveGlobals
    Friend Sub SaveFitDefaultGlobals()

        ' Each .Text is turned into a number by implicit conversion, so a blank or non-numeric
        ' entry throws. The Catch reports it, and every assignment and save after that field is
        ' skipped, leaving udtDefault partly updated.
        Try

            'Default Notes
            udtDefault.FitNotes = rtfNotes.Text

            'Easements
            udtDefault.ChestEase = cmbChestEase.Text / udtGlobal.dUnits
            udtDefault.WaistEase = cmbWaistEase.Text / udtGlobal.dUnits
            udtDefault.HipEase = cmbHipEase.Text / udtGlobal.dUnits
            udtDefault.CrotchEase = cmbCrotchEase.Text / udtGlobal.dUnits

            'Arm Hole Control Points
            udtDefault.SideArmPoint = cmbSideArmPoint.Text / udtGlobal.dUnits
            udtDefault.SideWaistPoint = cmbSideWaistPoint.Text / udtGlobal.dUnits
            udtDefault.SideHipPoint = cmbSideHipPoint.Text / udtGlobal.dUnits
            udtDefault.ArmDrop = cmbArmhole.Text / udtGlobal.dUnits

            'tummy adjustment
            udtDefault.TummyAdj = cmbTummyAdj.Text / udtGlobal.dUnits

            'Shoulder Pitch
            udtDefault.ShoulderHeight = cmbShoulderHeight.Text / udtGlobal.dUnits
            udtDefault.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
            udtDefault.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits

            'Neck Line
            udtDefault.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits
            udtDefault.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
            udtDefault.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
            udtDefault.NeckSplit = cmbNeckSplit.Text / udtGlobal.dUnits
            udtDefault.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits

            'Darts
            udtDefault.UFDartLength = cmbFUDartLength.Text / udtGlobal.dUnits
            udtDefault.UBDartLength = cmbBUDartLength.Text / udtGlobal.dUnits
            udtDefault.LFDartLength = cmbFLDartLength.Text / udtGlobal.dUnits
            udtDefault.LBDartLength = cmbBLDartLength.Text / udtGlobal.dUnits
            udtDefault.BShoulderDartLength = cmbBShoulderDartLen.Text / udtGlobal.dUnits
            udtDefault.DartOverride = cmbDartOverride.Text / udtGlobal.dUnits
            udtDefault.ShldBust = cmbDartPtVert.Text / udtGlobal.dUnits
            udtDefault.BustApex = cmbDartPtHorz.Text / udtGlobal.dUnits
            udtDefault.FDartPosition = cmbFDartPosition.Text / udtGlobal.dUnits
            udtDefault.BDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            udtDefault.BTorsoDartPosition = cmbBTorsoDartPosition.Text / udtGlobal.dUnits

            'Sloper styling Controls
            udtDefault.SSMove = cmbSsMove.Text / udtGlobal.dUnits
            udtDefault.PantHemMove = cmbPantHemMove.Text / udtGlobal.dUnits
            udtDefault.CfDrop = cmbCfDrop.Text / udtGlobal.dUnits
            udtDefault.CbDrop = cmbCbDrop.Text / udtGlobal.dUnits
            udtDefault.SsDrop = cmbSsDrop.Text / udtGlobal.dUnits
            udtDefault.FCrotchExt = cmbFCrotchExt.Text / udtGlobal.dUnits
            udtDefault.BCrotchExt = cmbBCrotchExt.Text / udtGlobal.dUnits
            udtDefault.LowWaist = cmbLowWaist.Text / udtGlobal.dUnits
            udtDefault.HipShape = cmbHipShape.Text / udtGlobal.dUnits
            udtDefault.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
            ' These spin-edit values are stored without dividing by dUnits. They stay in the
            ' editor's own unit, and ResetFitGarmentDefaultsFormControls writes them back
            ' unconverted.
            udtDefault.FChestLevel = seFArmUpDown.Text
            udtDefault.BChestLevel = seBArmUpDown.Text
            udtDefault.FChestWidth = seFArmLeftRight.Text
            udtDefault.BChestWidth = seBArmLeftRight.Text
            udtDefault.FCrotchHeight = seFPantUpDown.Text
            udtDefault.FCrotchWidth = seFPantLeftRight.Text
            udtDefault.BCrotchHeight = seBPantUpDown.Text
            udtDefault.BCrotchWidth = seBPantLeftRight.Text

            'Shell Pattern Dimensions
            udtDefault.ShellFinLength = (cmbShellLength.Text / udtGlobal.dUnits) - udtMeas.Cb
            udtDefault.ShellSleeveLength = cmbShellSleeveLength.Text / udtGlobal.dUnits
            udtDefault.ShellSleeveHemCir = cmbShellSleeveHemCir.Text / udtGlobal.dUnits
            udtDefault.ShellKneeWidth = cmbShellKneeWidth.Text / udtGlobal.dUnits
            udtDefault.ShellKneeDepth = cmbShellKneeDepth.Text / udtGlobal.dUnits
            ' The display text is rounded to a whole number before the unit division, for example
            ' "40.6" becomes 41, then 41 / 2.54. This matches the whole-number display written
            ' back for this field.
            udtDefault.ShellPantLength = CInt(cmbShellPantLength.Text) / udtGlobal.dUnits
            udtDefault.ShellPantHemCir = cmbShellPantHemCir.Text / udtGlobal.dUnits

            'update all Global fit default settings variables
            SetNewFitDefaultsGlobals()

            'If the update temp defaults record is checked in the settings file
            If gbSaveDefaults = True Then

                'save the current values in the database
                udtDefault.GarmentType = 0
                'Is there a record yet to update
                If CheckforTempFitDefaultsRecord() = True Then
                    UpdateTempFitDefaults()
                Else
                    ' save this record
                    SaveTempFitDefaults()
                End If
            End If

            ' if the save this garment as modified sloper box is checked at the settings
            ' update the modified values to the SQL Sever DB 
            If gbSaveSlopers = True Then
                ' This is the only branch that refreshes udtShell, so the shell globals follow the
                ' form only when slopers are saved. The same udtDefault is reused by every branch,
                ' and GarmentType is the only field changed between the records written. It must
                ' therefore be set before the record lookup.
                udtDefault.GarmentType = 1
                'Set shell Globals
                SetSloperOverlayGlobals()

                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If

            ' The garment flags are independent, so several records can be written in one call.
            ' Afterwards udtDefault.GarmentType holds the last type saved, or its earlier value if
            ' no flag was set.
            If gbSaveBlouses = True Then

                'save the current values in the database
                udtDefault.GarmentType = 2
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveDresses = True Then

                'save the current values in the database
                udtDefault.GarmentType = 3
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveJackets = True Then

                'save the current values in the database
                udtDefault.GarmentType = 4
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveJumpsuits = True Then

                'save the current values in the database
                udtDefault.GarmentType = 5
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSavePants = True Then

                'save the current values in the database
                udtDefault.GarmentType = 6
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If

            ' Checking sheaths writes two records with identical values, type 7 and type 14. Type
            ' 14 is written here whether or not the skirts flag is set.
            If gbSaveSheaths = True Then

                'save the current values in the database
                udtDefault.GarmentType = 7
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If

                'skirts will have the same fit defaults as Sheaths
                udtDefault.GarmentType = 14
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If

            ' The skirts flag writes type 8 only and leaves the type 14 record written by the
            ' sheath branch alone.
            If gbSaveSkirts = True Then

                'save the current values in the database
                udtDefault.GarmentType = 8
                'Is there a record yet to update
                If CheckforFitDefaultsRecord() = True Then
                    UpdateFitDefaultsRecord()
                Else
                    ' save this record
                    SaveFitDefaultsRecord()
                End If
            End If
        Catch ex As Exception
            ' The error is reported with this method's name.
            Dim stMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(stMessage, ex)
        End Try

    End Sub

    ''' <summary>
    ''' This copies udtDefault into udtSetting and udtStyle with no unit conversion, and derives the
    ''' front and back values of each split pair.
    ''' </summary>
    Friend Sub SetNewFitDefaultsGlobals()

        'Set Settings file equal to the desired fit default values
        'That way when these defaults are recalled they will open the defaults during opening
        udtSetting.ChestEase = udtDefault.ChestEase
        udtSetting.WaistEase = udtDefault.WaistEase
        udtSetting.HipEase = udtDefault.HipEase
        udtSetting.CrotchEase = udtDefault.CrotchEase
        udtSetting.SideArmPoint = udtDefault.SideArmPoint
        udtSetting.SideWaistPoint = udtDefault.SideWaistPoint
        udtSetting.SideHipPoint = udtDefault.SideHipPoint
        ' Armdrop and ArmDropSetting both receive the same value here. OpenFitDefaultsWithSettings
        ' reads back ArmDropSetting.
        udtSetting.Armdrop = udtDefault.ArmDrop

        'the difference between the following two values are
        'the armDropSetting is degree of steepness set in the settings file
        'Armdrop is the actual value captured by the user when altering the sloper drawing
        udtSetting.ArmDropSetting = udtDefault.ArmDrop
        udtSetting.TummyAdj = udtDefault.TummyAdj
        udtSetting.ShoulderHeight = udtDefault.ShoulderHeight
        udtSetting.ShoulderLength = udtDefault.ShoulderLength
        udtSetting.ShoulderPoint = udtDefault.ShoulderPoint
        ' The slopes are recomputed from the current measurements plus the shoulder height. For
        ' example, FSlope 1.75 plus ShoulderHeight 0.25 gives gdFSlope 2.0. They are stale if
        ' udtMeas changes after this call.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
        udtSetting.FNeckDepth = udtDefault.FNeckDepth
        udtSetting.BNeckDepth = udtDefault.BNeckDepth
        udtSetting.NeckWidth = udtDefault.NeckWidth
        udtSetting.NeckSplit = udtDefault.NeckSplit
        udtSetting.NeckPoint = udtDefault.NeckPoint

        'set the front and Back neck points
        If udtSetting.NeckPoint = 0 Then
            ' The front takes the opposite sign and the back keeps it. NeckPoint 0.25 gives F
            ' -0.25 and B 0.25; -0.25 gives F 0.25 and B -0.25; 0 gives both 0.
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf udtSetting.NeckPoint > 0 Then
            udtSetting.FNeckPoint = -(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        ElseIf udtSetting.NeckPoint < 0 Then
            udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        End If

        'set the front and back Shoulder points
        If udtSetting.ShoulderPoint = 0 Then
            ' The shoulder point follows the same mirror rule: 0.125 gives F -0.125 and B 0.125.
            udtSetting.FShoulderPoint = 0
            udtSetting.BShoulderPoint = 0
        ElseIf udtSetting.ShoulderPoint > 0 Then
            udtSetting.FShoulderPoint = -(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        ElseIf udtSetting.ShoulderPoint < 0 Then
            udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        End If

        If udtSetting.NeckSplit = 0 Then
            ' NeckSplit is split the same way. The negative branch writes -(Abs), which equals the
            ' value itself, so -0.5 gives F 0.5 and B -0.5.
            udtSetting.FNeckSplit = 0
            udtSetting.BNeckSplit = 0
        ElseIf udtSetting.NeckSplit > 0 Then
            udtSetting.FNeckSplit = -(udtSetting.NeckSplit)
            udtSetting.BNeckSplit = udtSetting.NeckSplit
        ElseIf udtSetting.NeckSplit < 0 Then
            udtSetting.FNeckSplit = Math.Abs(udtSetting.NeckSplit)
            udtSetting.BNeckSplit = -(Math.Abs(udtSetting.NeckSplit))
        End If

        udtSetting.UFDartLength = udtDefault.UFDartLength
        udtSetting.UBDartLength = udtDefault.UBDartLength
        udtSetting.LFDartLength = udtDefault.LFDartLength
        udtSetting.LBDartLength = udtDefault.LBDartLength
        udtSetting.BShoulderDartLength = udtDefault.BShoulderDartLength
        udtSetting.DartOverride = udtDefault.DartOverride

        'the biggest difference here is that only when the dartPts are stored in the settings file ***and***
        'when a user selects this check box in the settings file do the dartPts get accessed when opening
        'a new sloper drawing.
        udtSetting.DartPtVert = udtDefault.ShldBust
        udtSetting.DartPtHorz = udtDefault.BustApex

        udtSetting.FDartPosition = udtDefault.FDartPosition
        udtSetting.BDartPosition = udtDefault.BDartPosition
        udtSetting.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        ' SaveFitDefaultGlobals does not read these counts from the form, so they carry whatever
        ' udtDefault held before the save.
        udtStyle.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtStyle.NumBWaistDarts = udtDefault.NumBWaistDarts
        udtStyle.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtStyle.BDarts = udtDefault.BDarts

        'set the sloper styling control values
        udtSetting.SSMove = udtDefault.SSMove
        udtSetting.PantHemMove = udtDefault.PantHemMove
        udtSetting.CfDrop = udtDefault.CfDrop
        udtSetting.CbDrop = udtDefault.CbDrop
        udtSetting.SsDrop = udtDefault.SsDrop
        udtSetting.FCrotchExt = udtDefault.FCrotchExt
        udtSetting.BCrotchExt = udtDefault.BCrotchExt
        udtSetting.LowWaist = udtDefault.LowWaist

        '*************************************************************  added 10/11/04 due to bug
        'this condition blow should not happen because the program defaults to startup values

        udtSetting.HipShape = udtDefault.HipShape
        ' A zero hip depth is treated as unset and becomes 8 internal units. It is written back
        ' into udtDefault as well, so the stored record also gets 8.
        If udtDefault.HipDepth = 0 Then
            udtDefault.HipDepth = 8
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
    ''' This copies only the groups that apply to giGarmentType. Upper-body fields go for 1, 2, 3,
    ''' 4, 5 and 7, crotch and knee fields for 1, 5 and 6, and waist and styling fields for 6 and 8.
    ''' For any other type, including 0 and 14, only the ease, lower dart length and hip depth
    ''' fields are refreshed. The rest keep whatever udtDefault already held.
    ''' </summary>
    Friend Sub OpenFitDefaultsWithSettings()

        'this function simply puts the settings file values back into the default values
        'these values are already in the form controls. this function is needed for later comparison
        'when the defaults are saved at the end of this form displaying.

        'set fit defaults equal to the settings in the settings file
        'these values already populate the form but these values are
        'need to be compared using CheckForModfication function when
        'the form closed.

        Select Case giGarmentType
            Case 1, 2, 3, 4, 5, 7

                udtDefault.ChestEase = udtSetting.ChestEase
                udtDefault.SideArmPoint = udtSetting.SideArmPoint
                udtDefault.SideWaistPoint = udtSetting.SideWaistPoint
                udtDefault.SideHipPoint = udtSetting.SideHipPoint
                udtDefault.ArmDrop = udtSetting.ArmDropSetting
                udtDefault.TummyAdj = udtSetting.TummyAdj
                udtDefault.ShoulderHeight = udtSetting.ShoulderHeight
                udtDefault.ShoulderLength = udtSetting.ShoulderLength
                udtDefault.ShoulderPoint = udtSetting.ShoulderPoint

                'this kludge provides a boundary to use the Default Values
                'If this isn't checked then the default program defaults could
                'overide the values building the sloper box every time.
                If udtSetting.FNeckDepth > 1.5 Then
                    ' A front neck depth above 1.5 is replaced by 1.0, not capped at 1.5. So 2.0
                    ' becomes 1.0, while 1.5 is kept.
                    udtDefault.FNeckDepth = 1.0
                Else
                    udtDefault.FNeckDepth = udtSetting.FNeckDepth
                End If

                'again with the kludge
                If udtSetting.BNeckDepth > 1.5 Then
                    ' The same rule applies to the back neck depth: above 1.5 it becomes 1.0.
                    udtDefault.BNeckDepth = 1.0
                Else
                    udtDefault.BNeckDepth = udtSetting.BNeckDepth
                End If

                udtDefault.NeckWidth = udtSetting.NeckWidth
                udtDefault.NeckSplit = udtSetting.NeckSplit
                udtDefault.NeckPoint = udtSetting.NeckPoint
                udtDefault.DartOverride = udtSetting.DartOverride

                'Dart pts are different from most measurements because they have no
                'built in defaults. since they are two inches off they the shldBust
                'and BustApex measurements should be used for dimensioning whe opening
                'a new sloper drawing
                udtDefault.ShldBust = udtMeas.BustDepth
                udtDefault.BustApex = udtMeas.BustPoint

                udtDefault.UFDartLength = udtSetting.UFDartLength
                udtDefault.UBDartLength = udtSetting.UBDartLength
                udtDefault.BShoulderDartLength = udtSetting.BShoulderDartLength

                'if the style save file beings back with a high number of
                'isolated bustLine shaping set it to one
                If udtStyle.BDarts > 4 Then
                    ' A count of 5 or more becomes 1, and 4 or less is kept as is. The result is
                    ' later used as an index into DBDartBtns.
                    udtDefault.BDarts = 1
                Else
                    udtDefault.BDarts = udtStyle.BDarts
                End If
                udtDefault.NumFTorsoDarts = udtStyle.NumFTorsoDarts
                udtDefault.NumBTorsoDarts = udtStyle.NumBTorsoDarts
                udtDefault.BTorsoDartPosition = udtSetting.BTorsoDartPosition
                udtDefault.FChestLevel = udtSetting.FChestLevel
                udtDefault.BChestLevel = udtSetting.BChestLevel
                udtDefault.FChestWidth = udtSetting.FChestWidth
                udtDefault.BChestWidth = udtSetting.BChestWidth
        End Select

        ' Waist and hip ease are copied for every garment type.
        udtDefault.WaistEase = udtSetting.WaistEase
        udtDefault.HipEase = udtSetting.HipEase

        Select Case giGarmentType
            Case 1, 5, 6
                udtDefault.CrotchEase = udtSetting.CrotchEase
                udtDefault.FCrotchExt = udtSetting.FCrotchExt
                udtDefault.BCrotchExt = udtSetting.BCrotchExt
                udtDefault.WildCut = udtStyle.WildCut
                ' The knee width default is taken from KneeCir.
                udtDefault.KneeWidth = udtSetting.KneeCir

                'there is a difference between opening a new sloper drawing and recalling
                'the settings file because when a sloper drawing is closed all
                'the dimensions in the front and back are combined.
                'when opening a new one only 1/2 values are used.

                If udtSetting.KneeDepth = 0 Then
                    ' A missing knee depth is derived from the side seam and written into the
                    ' settings too. For example, gdSideseam 40 gives 40 / 2 + 3 = 23.
                    udtSetting.KneeDepth = (gdSideseam / 2) + 3
                End If
                udtDefault.KneeDepth = udtSetting.KneeDepth
                udtDefault.FCrotchHeight = udtSetting.FCrotchHeight
                udtDefault.BCrotchHeight = udtSetting.BCrotchHeight
                udtDefault.FCrotchWidth = udtSetting.FCrotchWidth
                udtDefault.BCrotchWidth = udtSetting.BCrotchWidth
        End Select

        Select Case giGarmentType
            Case 6, 8
                udtDefault.SSMove = udtSetting.SSMove
                udtDefault.PantHemMove = udtSetting.PantHemMove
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

        ' Lower dart lengths are copied for every garment type.
        udtDefault.LFDartLength = udtSetting.LFDartLength
        udtDefault.LBDartLength = udtSetting.LBDartLength

        ' Zero hip depth in the settings becomes 8, the same rule used when saving, and is kept in
        ' udtSetting.
        If udtSetting.HipDepth = 0 Then
            udtSetting.HipDepth = 8
        End If
        udtDefault.HipDepth = udtSetting.HipDepth

    End Sub

    ''' <summary>
    ''' Internal values are multiplied by dUnits for display. Most are written at full precision;
    ''' only the shell fields are rounded.
    ''' </summary>
    Friend Sub ResetFitGarmentDefaultsFormControls()

        'Format Settings file values to populate text controls of the form
        Try

            'Easements
            cmbChestEase.Text = udtDefault.ChestEase * udtGlobal.dUnits
            cmbWaistEase.Text = udtDefault.WaistEase * udtGlobal.dUnits
            cmbHipEase.Text = udtDefault.HipEase * udtGlobal.dUnits
            cmbCrotchEase.Text = udtDefault.CrotchEase * udtGlobal.dUnits

            'Arm Hole Control Points
            cmbSideArmPoint.Text = udtDefault.SideArmPoint * udtGlobal.dUnits
            cmbSideWaistPoint.Text = udtDefault.SideWaistPoint * udtGlobal.dUnits
            cmbSideHipPoint.Text = udtDefault.SideHipPoint * udtGlobal.dUnits
            cmbArmhole.Text = udtDefault.ArmDrop * udtGlobal.dUnits

            'tummy adjustment from the settings file
            cmbTummyAdj.Text = (udtDefault.TummyAdj * udtGlobal.dUnits).ToString

            'Shoulder Pitch
            cmbShoulderHeight.Text = udtDefault.ShoulderHeight * udtGlobal.dUnits
            cmbShoulderLength.Text = udtDefault.ShoulderLength * udtGlobal.dUnits
            cmbShoulderPoint.Text = udtDefault.ShoulderPoint * udtGlobal.dUnits

            'Neck Line
            cmbFNeckDepth.Text = udtDefault.FNeckDepth * udtGlobal.dUnits
            cmbBNeckDepth.Text = udtDefault.BNeckDepth * udtGlobal.dUnits
            cmbNeckWidth.Text = udtDefault.NeckWidth * udtGlobal.dUnits
            cmbNeckSplit.Text = udtDefault.NeckSplit * udtGlobal.dUnits
            cmbNeckPoint.Text = udtDefault.NeckPoint * udtGlobal.dUnits

            'Darts
            cmbFUDartLength.Text = udtDefault.UFDartLength * udtGlobal.dUnits
            cmbBUDartLength.Text = udtDefault.UBDartLength * udtGlobal.dUnits
            cmbFLDartLength.Text = udtDefault.LFDartLength * udtGlobal.dUnits
            cmbBLDartLength.Text = udtDefault.LBDartLength * udtGlobal.dUnits
            cmbBShoulderDartLen.Text = udtDefault.BShoulderDartLength * udtGlobal.dUnits
            cmbDartOverride.Text = udtDefault.DartOverride * udtGlobal.dUnits
            cmbDartPtVert.Text = udtDefault.ShldBust * udtGlobal.dUnits
            cmbDartPtHorz.Text = udtDefault.BustApex * udtGlobal.dUnits
            cmbFDartPosition.Text = udtDefault.FDartPosition * udtGlobal.dUnits
            cmbBDartPosition.Text = udtDefault.BDartPosition * udtGlobal.dUnits
            cmbBTorsoDartPosition.Text = udtDefault.BTorsoDartPosition * udtGlobal.dUnits

            'Sloper styling Controls
            cmbSsMove.Text = udtDefault.SSMove * udtGlobal.dUnits
            cmbPantHemMove.Text = udtDefault.PantHemMove * udtGlobal.dUnits
            cmbCfDrop.Text = udtDefault.CfDrop * udtGlobal.dUnits
            cmbCbDrop.Text = udtDefault.CbDrop * udtGlobal.dUnits
            cmbSsDrop.Text = udtDefault.SsDrop * udtGlobal.dUnits
            cmbFCrotchExt.Text = udtDefault.FCrotchExt * udtGlobal.dUnits
            cmbBCrotchExt.Text = udtDefault.BCrotchExt * udtGlobal.dUnits
            cmbLowWaist.Text = udtDefault.LowWaist * udtGlobal.dUnits
            cmbHipShape.Text = udtDefault.HipShape * udtGlobal.dUnits
            cmbHipDepth.Text = udtDefault.HipDepth * udtGlobal.dUnits

            'Sloper drawing Controls in the settings file
            chkWildCut.Checked = udtDefault.WildCut
            seFArmUpDown.Text = udtDefault.FChestLevel
            seFArmLeftRight.Text = udtDefault.FChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel
            seBArmLeftRight.Text = udtDefault.BChestWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight
            seFPantLeftRight.Text = udtDefault.FCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight
            seBPantLeftRight.Text = udtDefault.BCrotchWidth

            'Shell Pattern Dimensions
            ' the Bc point is counted from the shoulder point
            'The reverse is done in the FitGarmentDefault Shell module using the cmbshellLength field,
            cmbShellLength.Text = CInt((udtDefault.ShellFinLength + udtMeas.Cb) * udtGlobal.dUnits).ToString

            ' Sleeve values are rounded to RoundUnits decimal places, unlike the fields above.
            cmbShellSleeveLength.Text = Math.Round(udtDefault.ShellSleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShellSleeveHemCir.Text = Math.Round(udtDefault.ShellSleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'shell Width Measurements
            cmbShellKneeWidth.Text = udtDefault.ShellKneeWidth * udtGlobal.dUnits
            cmbShellKneeDepth.Text = udtDefault.ShellKneeDepth * udtGlobal.dUnits

            ' Pant length and hem circumference are shown as whole numbers in the display unit.
            cmbShellPantLength.Text = CInt(udtDefault.ShellPantLength * udtGlobal.dUnits).ToString
            cmbShellPantHemCir.Text = CInt(udtDefault.ShellPantHemCir * udtGlobal.dUnits).ToString

            'Set the  radio buttons based on the degree of modification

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

            If DBDartBtns(udtDefault.BDarts) IsNot Nothing Then
                DBDartBtns(udtDefault.BDarts).Checked = True
            End If

        Catch ex As Exception
            Dim stMessage As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(stMessage, ex)
        End Try

    End Sub

    ''' <summary>
    ''' This copies fit defaults into udtShell in internal units. FinLength here still excludes Cb.
    ''' </summary>
    Friend Sub SetSloperOverlayGlobals()

        'update shell global with the fit default values
        udtShell.ChestEase = udtDefault.ChestEase
        udtShell.WaistEase = udtDefault.WaistEase
        udtShell.HipEase = udtDefault.HipEase
        udtShell.CrotchEase = udtDefault.CrotchEase
        udtShell.FinLength = udtDefault.ShellFinLength
        udtShell.SleeveLength = udtDefault.ShellSleeveLength
        udtShell.SleeveHem = udtDefault.ShellSleeveHemCir

        udtShell.FNeckDepth = udtDefault.FNeckDepth
        udtShell.BNeckDepth = udtDefault.BNeckDepth
        udtShell.NeckPoint = udtDefault.NeckPoint
        udtShell.NeckWidth = udtDefault.NeckWidth
        udtShell.NeckSplit = udtDefault.NeckSplit
        ' SleeveCapHeight is not read from the form on save, so it carries whatever udtDefault
        ' already held.
        udtShell.SleeveCapHeight = udtDefault.SleeveCapHeight

        'set neck and sholder points
        If udtShell.NeckPoint = 0 Then
            udtShell.FNeckPoint = 0
            udtShell.BNeckPoint = 0
        ElseIf udtShell.NeckPoint > 0 Then
            udtShell.FNeckPoint = -(udtShell.NeckPoint)
            udtShell.BNeckPoint = udtShell.NeckPoint
        ElseIf udtShell.NeckPoint < 0 Then
            udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
            udtShell.BNeckPoint = udtShell.NeckPoint
        End If

        If udtShell.NeckSplit = 0 Then
            udtShell.FNeckSplit = 0
            udtShell.BNeckSplit = 0
        ElseIf udtShell.NeckSplit > 0 Then
            udtShell.FNeckSplit = -(udtShell.NeckSplit)
            udtShell.BNeckSplit = udtShell.NeckSplit
        ElseIf udtShell.NeckSplit < 0 Then
            udtShell.FNeckSplit = Math.Abs(udtShell.NeckSplit)
            udtShell.BNeckSplit = udtShell.NeckSplit
        End If

        udtShell.ShoulderLength = udtDefault.ShoulderLength
        udtShell.ShoulderPoint = udtDefault.ShoulderPoint
        udtShell.ShoulderHeight = udtDefault.ShoulderHeight

        ' set the shell FShoulderPoint and BShoulderPoint equal to the shoulder point

        If udtShell.ShoulderPoint = 0 Then
            udtShell.FShoulderPoint = 0
            udtShell.BShoulderPoint = 0
        ElseIf udtShell.ShoulderPoint > 0 Then
            udtShell.FShoulderPoint = -(udtShell.ShoulderPoint)
            udtShell.BShoulderPoint = udtShell.ShoulderPoint
        ElseIf udtShell.ShoulderPoint < 0 Then
            udtShell.FShoulderPoint = Math.Abs(udtShell.ShoulderPoint)
            udtShell.BShoulderPoint = udtShell.ShoulderPoint
        End If

        'set the Darts and Arm Drop Shell Globals
        udtShell.ArmDropSetting = udtDefault.ArmDrop
        udtShell.TummyAdj = udtDefault.TummyAdj
        udtShell.DartOverride = udtDefault.DartOverride
        udtShell.ShldBust = udtDefault.ShldBust
        udtShell.BustApex = udtDefault.BustApex
        udtShell.LFDartLength = udtDefault.LFDartLength
        udtShell.LBDartLength = udtDefault.LBDartLength
        udtShell.UFDartLength = udtDefault.UFDartLength
        udtShell.UBDartLength = udtDefault.UBDartLength
        udtShell.FDartPosition = udtDefault.FDartPosition
        udtShell.BDartPosition = udtDefault.BDartPosition
        udtShell.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        ' UpperBackDart is taken from the BDarts count.
        udtShell.UpperBackDart = udtDefault.BDarts
        udtShell.BShoulderDartLength = udtDefault.BShoulderDartLength
        udtShell.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtShell.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtShell.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtShell.NumBWaistDarts = udtDefault.NumBWaistDarts
        udtShell.SideArmPoint = udtDefault.SideArmPoint
        udtShell.SideWaistPoint = udtDefault.SideWaistPoint
        udtShell.SideHipPoint = udtDefault.SideHipPoint

        'set global values
        udtShell.LowWaist = udtDefault.LowWaist
        udtShell.SsMove = udtDefault.SSMove
        udtShell.PantHemMove = udtDefault.PantHemMove
        udtShell.CfDrop = udtDefault.CfDrop
        udtShell.CbDrop = udtDefault.CbDrop
        udtShell.SsDrop = udtDefault.SsDrop
        udtShell.FCrotchExt = udtDefault.FCrotchExt
        udtShell.BCrotchExt = udtDefault.BCrotchExt

        ' LowHipDepth is taken from HipShape, and the knee values come from the shell fields, not
        ' from KneeDepth and KneeWidth.
        udtShell.LowHipDepth = udtDefault.HipShape
        udtShell.HipDepth = udtDefault.HipDepth
        udtShell.KneeDepth = udtDefault.ShellKneeDepth
        udtShell.KneeWidth = udtDefault.ShellKneeWidth

        'pants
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

End Module
