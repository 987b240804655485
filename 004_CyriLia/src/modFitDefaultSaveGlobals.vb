''' <summary>
''' Moves fit-default values between the form's editors, the shared udtDefault record and the
''' working globals udtSetting, udtStyle and udtShell, and writes saved records per garment type.
''' SaveFitDefaultGlobals reads the editors into udtDefault, dividing by udtGlobal.dUnits. It then
''' calls SetNewFitDefaultsGlobals to push those values into udtSetting. Next, for each save flag
''' that is set, it stamps a garment type code on udtDefault just before the matching check, update
''' or insert call. ResetFitGarmentDefaultsFormControls goes the other way, multiplying stored
''' values by dUnits to display them. OpenFitDefaultsWithSettings copies udtSetting back into
''' udtDefault in groups chosen by giGarmentType, and SetSloperOverlayGlobals copies udtDefault into
''' udtShell.
''' </summary>
Module modFitDefaultSaveGlobals
    ''' <summary>
    ''' Runs in three stages: form to udtDefault, udtDefault to working settings, then one database
    ''' write per selected target. Each numeric editor's Text is divided by udtGlobal.dUnits through
    ''' Visual Basic's implicit string-to-Double conversion, so with dUnits of 2 an entry of "5" is
    ''' stored as 2.5. Empty or non-numeric text throws an InvalidCastException, which the Catch
    ''' below handles; in that case nothing after the failing line runs.
    ''' </summary>
    Friend Sub SaveFitDefaultGlobals()

        Try

            With udtDefault
                ' Only the control's Text is kept, so this field holds the notes as plain text.
                .FitNotes = rtfNotes.Text

                ' DirectCast to the DevExpress TextEdit base gives access to the Text property; if
                ' the control is not a TextEdit, the cast throws and the method drops to the
                ' Catch.
                .ChestEase = DirectCast(cmbChestEase, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .WaistEase = DirectCast(cmbWaistEase, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .HipEase = DirectCast(cmbHipEase, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .CrotchEase = DirectCast(cmbCrotchEase, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .SideArmPoint = DirectCast(cmbSideArmPoint, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .SideWaistPoint = DirectCast(cmbSideWaistPoint, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .SideHipPoint = DirectCast(cmbSideHipPoint, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .ArmDrop = DirectCast(cmbArmhole, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .ShoulderHeight = DirectCast(cmbShoulderHeight, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .ShoulderLength = DirectCast(cmbShoulderLength, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .ShoulderPoint = DirectCast(cmbShoulderPoint, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .FNeckDepth = DirectCast(cmbFNeckDepth, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .BNeckDepth = DirectCast(cmbBNeckDepth, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .NeckWidth = DirectCast(cmbNeckWidth, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .NeckPoint = DirectCast(cmbNeckPoint, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .DartOverride = DirectCast(cmbDartOverride, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .SSMove = DirectCast(cmbSsMove, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .PantHemMove = DirectCast(cmbPantHemMove, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .CfDrop = DirectCast(cmbCfDrop, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .CbDrop = DirectCast(cmbCbDrop, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .SsDrop = DirectCast(cmbSsDrop, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .FCrotchExt = DirectCast(cmbFCrotchExt, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .BCrotchExt = DirectCast(cmbBCrotchExt, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .LowWaist = DirectCast(cmbLowWaist, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .HipShape = DirectCast(cmbHipShape, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .HipDepth = DirectCast(cmbHipDepth, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits

                ' The spin editors are copied without dividing by dUnits, so these chest and
                ' crotch offsets are stored as displayed, not unit-converted.
                .FChestLevel = seFArmUpDown.Text
                .BChestLevel = seBArmUpDown.Text

                .FChestWidth = seFArmLeftRight.Text
                .BChestWidth = seBArmLeftRight.Text

                .FCrotchHeight = seFPantUpDown.Text
                .FCrotchWidth = seFPantLeftRight.Text
                .BCrotchHeight = seBPantUpDown.Text
                .BCrotchWidth = seBPantLeftRight.Text

                ' Shell length is stored relative to udtMeas.Cb, rounded to a whole number by CInt
                ' (banker's rounding at .5). For example, text "30", dUnits 1 and Cb 15.6 give 30
                ' − 16 = 14. ResetFitGarmentDefaultsFormControls adds Cb back when it redisplays
                ' the value.
                .ShellFinLength = (DirectCast(cmbShellLength, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits) - CInt(udtMeas.Cb)

                .ShellSleeveLength = DirectCast(cmbShellSleeveLength, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .ShellSleeveHemCir = DirectCast(cmbShellSleeveHemCir, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .ShellKneeWidth = DirectCast(cmbShellKneeWidth, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
                .ShellKneeDepth = DirectCast(cmbShellKneeDepth, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits

                ' CInt rounds the entered text before the division, so fractional pant lengths are
                ' lost. "30.5" rounds to even, giving 30, and 30 / dUnits is what gets stored.
                .ShellPantLength = CInt(DirectCast(cmbShellPantLength, Global.DevExpress.XtraEditors.TextEdit).Text) / udtGlobal.dUnits
                .ShellPantHemCir = DirectCast(cmbShellPantHemCir, Global.DevExpress.XtraEditors.TextEdit).Text / udtGlobal.dUnits
            End With

            ' Runs before any save branch, so udtSetting reflects the form even when no save flag
            ' is set. It also sets udtDefault.HipDepth to 8 when it is zero, so the records
            ' written below carry that 8.
            SetNewFitDefaultsGlobals()

            ' The temporary record uses garment type 0 and its own check, update and insert
            ' routines, separate from the per-type fit-defaults record.
            If gbSaveDefaults Then
                udtDefault.GarmentType = 0
                If CheckforTempFitDefaultsRecord() Then
                    UpdateTempFitDefaults()
                Else
                    SaveTempFitDefaults()
                End If
            End If

            ' Type 1 is the only branch that refreshes udtShell, so the sloper overlay globals
            ' change only when gbSaveSlopers is set.
            If gbSaveSlopers Then
                udtDefault.GarmentType = 1
                SetSloperOverlayGlobals()
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            ' The same check-then-update-or-insert pattern repeats for types 10, 11, 6 and 12.
            ' Several flags can be set together; each writes the same udtDefault values under its
            ' own type, in the order 0, 1, 10, 11, 6, 12. GarmentType is left at the last one
            ' written.
            If gbSaveFoundation Then
                udtDefault.GarmentType = 10
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveActivewear Then
                udtDefault.GarmentType = 11
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSavePants Then
                udtDefault.GarmentType = 6
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveSwimwear Then
                udtDefault.GarmentType = 12
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

        Catch ex As Exception
            ' The failing method's name is passed to GeneralError. Records written before the
            ' exception stay written, and the later branches are skipped.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    
    ''' <summary>
    ''' Copies udtDefault into udtSetting and derives the values that depend on it: the front and
    ''' back slopes, the mirrored neck and shoulder offsets, and the dart point. BraCupShape,
    ''' TummyAdj and WildCut are not read from the form in SaveFitDefaultGlobals, so they pass on
    ''' whatever udtDefault already held.
    ''' </summary>
    Friend Sub SetNewFitDefaultsGlobals()

     With udtStyle
        .BraCupShape = udtDefault.BraCupShape
     End With

        With udtSetting
            .ChestEase = udtDefault.ChestEase
            .WaistEase = udtDefault.WaistEase
            .HipEase = udtDefault.HipEase
            .CrotchEase = udtDefault.CrotchEase
            .SideArmPoint = udtDefault.SideArmPoint
            .SideWaistPoint = udtDefault.SideWaistPoint
            .SideHipPoint = udtDefault.SideHipPoint
            .Armdrop = udtDefault.ArmDrop
            ' ArmDrop feeds both Armdrop and ArmDropSetting, so the two start equal after every
            ' save.
            .ArmDropSetting = udtDefault.ArmDrop
            .TummyAdj = udtDefault.TummyAdj
            .ShoulderHeight = udtDefault.ShoulderHeight
            .ShoulderLength = udtDefault.ShoulderLength
            .ShoulderPoint = udtDefault.ShoulderPoint
            ' These lines must follow the ShoulderHeight assignment above. For example, FSlope 5
            ' with ShoulderHeight 0.5 gives gdFSlope 5.5.
            gdFSlope = udtMeas.FSlope + .ShoulderHeight
            gdBSlope = udtMeas.BSlope + .ShoulderHeight
            .FNeckDepth = udtDefault.FNeckDepth
            .BNeckDepth = udtDefault.BNeckDepth
            .NeckWidth = udtDefault.NeckWidth
            .NeckPoint = udtDefault.NeckPoint

            ' In every branch the front offset is the negation of NeckPoint and the back offset
            ' equals it. NeckPoint 0.5 gives FNeckPoint −0.5 and BNeckPoint 0.5; −0.5 gives 0.5
            ' and −0.5; 0 gives 0 on both.
            If .NeckPoint = 0 Then
                .FNeckPoint = 0
                .BNeckPoint = 0
            ElseIf .NeckPoint > 0 Then
                .FNeckPoint = .NeckPoint * -1
                .BNeckPoint = .NeckPoint
            ElseIf .NeckPoint < 0 Then
                .FNeckPoint = Math.Abs(.NeckPoint)
                .BNeckPoint = .NeckPoint
            End If

            ' The shoulder point uses the same mirror rule: ShoulderPoint 0.25 gives
            ' FShoulderPoint −0.25 and BShoulderPoint 0.25.
            If .ShoulderPoint = 0 Then
                .FShoulderPoint = 0
                .BShoulderPoint = 0
            ElseIf .ShoulderPoint > 0 Then
                .FShoulderPoint = .ShoulderPoint * -1
                .BShoulderPoint = .ShoulderPoint
            ElseIf .ShoulderPoint < 0 Then
                .FShoulderPoint = Math.Abs(.ShoulderPoint)
                .BShoulderPoint = .ShoulderPoint
            End If

            .DartOverride = udtDefault.DartOverride
            ' The dart point is taken from the measurements, not from the defaults. The horizontal
            ' position is half of BustPoint, so BustPoint 7 gives 3.5.
            .DartPtVert = udtMeas.BustDepth
            .DartPtHorz = udtMeas.BustPoint / 2
            .SSMove = udtDefault.SSMove
            .PantHemMove = udtDefault.PantHemMove
            .CfDrop = udtDefault.CfDrop
            .CbDrop = udtDefault.CbDrop
            .SsDrop = udtDefault.SsDrop
            .FCrotchExt = udtDefault.FCrotchExt
            .BCrotchExt = udtDefault.BCrotchExt
            .LowWaist = udtDefault.LowWaist
            .HipShape = udtDefault.HipShape
            ' A zero HipDepth is replaced with 8 in udtDefault itself, not only in udtSetting, so
            ' the substitute is kept in udtDefault and saved afterwards.
            If udtDefault.HipDepth = 0 Then udtDefault.HipDepth = 8
            .HipDepth = udtDefault.HipDepth
            ' WildCut goes to udtStyle, alongside BraCupShape above, not to udtSetting.
            udtStyle.WildCut = udtDefault.WildCut
            .FChestLevel = udtDefault.FChestLevel
            .BChestLevel = udtDefault.BChestLevel
            .FChestWidth = udtDefault.FChestWidth
            .BChestWidth = udtDefault.BChestWidth
            .FCrotchHeight = udtDefault.FCrotchHeight
            .BCrotchHeight = udtDefault.BCrotchHeight
            .FCrotchWidth = udtDefault.FCrotchWidth
            .BCrotchWidth = udtDefault.BCrotchWidth
        End With
    End Sub

    ''' <summary>
    ''' Inverse of SetNewFitDefaultsGlobals: the values copied depend on giGarmentType. Types 1, 10,
    ''' 11 and 12 take the upper-body group. Types 1, 6 and 11 take the crotch and knee group, and
    ''' type 6 alone takes the pants group. Waist ease, hip ease and hip depth are copied for every
    ''' type. For example, type 6 skips chest, shoulder, neck and bra values entirely.
    ''' </summary>
    Friend Sub OpenFitDefaultsWithSettings()

        'This is used when a user puts in a new set of measurements and wants to clear out all settings.

        Select Case giGarmentType
            Case 1, 10, 11, 12
                With udtDefault
                    .ChestEase = udtSetting.ChestEase
                    .SideArmPoint = udtSetting.SideArmPoint
                    .SideWaistPoint = udtSetting.SideWaistPoint
                    .SideHipPoint = udtSetting.SideHipPoint
                    .ArmDrop = udtSetting.Armdrop
                    .TummyAdj = udtSetting.TummyAdj
                    .ShoulderHeight = udtSetting.ShoulderHeight
                    .ShoulderLength = udtSetting.ShoulderLength
                    .ShoulderPoint = udtSetting.ShoulderPoint
                    .FNeckDepth = udtSetting.FNeckDepth
                    .BNeckDepth = udtSetting.BNeckDepth
                    .NeckWidth = udtSetting.NeckWidth
                    .NeckPoint = udtSetting.NeckPoint
                    .DartOverride = udtSetting.DartOverride
                    ' Bra cup shape and, further down, WildCut come from udtStyle rather than
                    ' udtSetting.
                    .BraCupShape = udtStyle.BraCupShape
                    .FChestLevel = udtSetting.FChestLevel
                    .BChestLevel = udtSetting.BChestLevel
                    .FChestWidth = udtSetting.FChestWidth
                    .BChestWidth = udtSetting.BChestWidth
                End With
        End Select

        With udtDefault
            ' These two fields are copied whatever giGarmentType holds, including codes not listed
            ' in any Case.
            .WaistEase = udtSetting.WaistEase
            .HipEase = udtSetting.HipEase
        End With

        Select Case giGarmentType
            ' udtDefault.KneeWidth is filled from udtSetting.KneeCir, a differently named field.
            Case 1, 6, 11
                With udtDefault
                    .CrotchEase = udtSetting.CrotchEase
                    .FCrotchExt = udtSetting.FCrotchExt
                    .BCrotchExt = udtSetting.BCrotchExt
                    .WildCut = udtStyle.WildCut
                    .KneeWidth = udtSetting.KneeCir
                    ' A zero knee depth is replaced in udtSetting as well as here, using half of
                    ' gdSideseam plus 3. For example, gdSideseam 40 gives 23.
                    If udtSetting.KneeDepth = 0 Then
                        udtSetting.KneeDepth = gdSideseam / 2 + 3
                    End If
                    .KneeDepth = udtSetting.KneeDepth
                    .FCrotchHeight = udtSetting.FCrotchHeight
                    .BCrotchHeight = udtSetting.BCrotchHeight
                    .FCrotchWidth = udtSetting.FCrotchWidth
                    .BCrotchWidth = udtSetting.BCrotchWidth
                End With
        End Select

        Select Case giGarmentType
            ' Only the pants garment type copies the side-seam, hem, drop, low-waist and hip-shape
            ' values.
            Case 6
                With udtDefault
                    .SSMove = udtSetting.SSMove
                    .PantHemMove = udtSetting.PantHemMove
                    .CfDrop = udtSetting.CfDrop
                    .CbDrop = udtSetting.CbDrop
                    .SsDrop = udtSetting.SsDrop
                    .LowWaist = udtSetting.LowWaist
                    .HipShape = udtSetting.HipShape
                End With
        End Select

        With udtDefault
            ' Runs for every garment type; a zero HipDepth becomes 8 in udtSetting before being
            ' copied, the same default SetNewFitDefaultsGlobals applies to udtDefault.
            If udtSetting.HipDepth = 0 Then udtSetting.HipDepth = 8
            .HipDepth = udtSetting.HipDepth
        End With

    End Sub

    ''' <summary>
    ''' Fills the form from udtDefault, multiplying by udtGlobal.dUnits, the reverse of the division
    ''' in SaveFitDefaultGlobals. With dUnits 2, a stored 2.5 shows as "5". Doubles assigned to Text
    ''' are converted to strings implicitly, so they show full precision unless rounded as in the
    ''' shell lines below.
    ''' </summary>
    Friend Sub ResetFitGarmentDefaultsFormControls()

        Try

            With udtDefault

                DirectCast(cmbChestEase, Global.DevExpress.XtraEditors.TextEdit).Text = .ChestEase * udtGlobal.dUnits
                DirectCast(cmbWaistEase, Global.DevExpress.XtraEditors.TextEdit).Text = .WaistEase * udtGlobal.dUnits
                DirectCast(cmbHipEase, Global.DevExpress.XtraEditors.TextEdit).Text = .HipEase * udtGlobal.dUnits
                DirectCast(cmbCrotchEase, Global.DevExpress.XtraEditors.TextEdit).Text = .CrotchEase * udtGlobal.dUnits
                chkZeroEase.Checked = .ZeroEase

                DirectCast(cmbSideArmPoint, Global.DevExpress.XtraEditors.TextEdit).Text = .SideArmPoint * udtGlobal.dUnits
                DirectCast(cmbSideWaistPoint, Global.DevExpress.XtraEditors.TextEdit).Text = .SideWaistPoint * udtGlobal.dUnits
                DirectCast(cmbSideHipPoint, Global.DevExpress.XtraEditors.TextEdit).Text = .SideHipPoint * udtGlobal.dUnits
                DirectCast(cmbArmhole, Global.DevExpress.XtraEditors.TextEdit).Text = .ArmDrop * udtGlobal.dUnits
                DirectCast(cmbShoulderHeight, Global.DevExpress.XtraEditors.TextEdit).Text = .ShoulderHeight * udtGlobal.dUnits
                DirectCast(cmbShoulderLength, Global.DevExpress.XtraEditors.TextEdit).Text = .ShoulderLength * udtGlobal.dUnits
                DirectCast(cmbShoulderPoint, Global.DevExpress.XtraEditors.TextEdit).Text = .ShoulderPoint * udtGlobal.dUnits
                DirectCast(cmbFNeckDepth, Global.DevExpress.XtraEditors.TextEdit).Text = .FNeckDepth * udtGlobal.dUnits
                DirectCast(cmbBNeckDepth, Global.DevExpress.XtraEditors.TextEdit).Text = .BNeckDepth * udtGlobal.dUnits
                DirectCast(cmbNeckWidth, Global.DevExpress.XtraEditors.TextEdit).Text = .NeckWidth * udtGlobal.dUnits
                DirectCast(cmbNeckPoint, Global.DevExpress.XtraEditors.TextEdit).Text = .NeckPoint * udtGlobal.dUnits
                DirectCast(cmbDartOverride, Global.DevExpress.XtraEditors.TextEdit).Text = .DartOverride * udtGlobal.dUnits
                DirectCast(cmbSsMove, Global.DevExpress.XtraEditors.TextEdit).Text = .SSMove * udtGlobal.dUnits
                DirectCast(cmbPantHemMove, Global.DevExpress.XtraEditors.TextEdit).Text = .PantHemMove * udtGlobal.dUnits
                DirectCast(cmbCfDrop, Global.DevExpress.XtraEditors.TextEdit).Text = .CfDrop * udtGlobal.dUnits
                DirectCast(cmbCbDrop, Global.DevExpress.XtraEditors.TextEdit).Text = .CbDrop * udtGlobal.dUnits
                DirectCast(cmbSsDrop, Global.DevExpress.XtraEditors.TextEdit).Text = .SsDrop * udtGlobal.dUnits
                DirectCast(cmbFCrotchExt, Global.DevExpress.XtraEditors.TextEdit).Text = .FCrotchExt * udtGlobal.dUnits
                DirectCast(cmbBCrotchExt, Global.DevExpress.XtraEditors.TextEdit).Text = .BCrotchExt * udtGlobal.dUnits
                DirectCast(cmbLowWaist, Global.DevExpress.XtraEditors.TextEdit).Text = .LowWaist * udtGlobal.dUnits
                DirectCast(cmbHipShape, Global.DevExpress.XtraEditors.TextEdit).Text = .HipShape * udtGlobal.dUnits
                DirectCast(cmbHipDepth, Global.DevExpress.XtraEditors.TextEdit).Text = .HipDepth * udtGlobal.dUnits

                chkWildCut.Checked = .WildCut
                chkZeroEase.Checked = .ZeroEase
                ' BraCupShape indexes the button array directly. A value outside the array's range
                ' throws, and the Catch then leaves the remaining controls unfilled.
                BraCupShapeBtns(.BraCupShape).Checked = True
                ' The spin editors get the raw stored values, matching the unscaled way
                ' SaveFitDefaultGlobals reads them.
                seFArmUpDown.Text = .FChestLevel
                seFArmLeftRight.Text = .FChestWidth
                seBArmUpDown.Text = .BChestLevel
                seBArmLeftRight.Text = .BChestWidth
                seFPantUpDown.Text = .FCrotchHeight
                seFPantLeftRight.Text = .FCrotchWidth
                seBPantUpDown.Text = .BCrotchHeight
                seBPantLeftRight.Text = .BCrotchWidth

                ' Adds udtMeas.Cb back to the relative shell length, rounds, scales, then rounds
                ' again. ShellFinLength 14, Cb 15.6 and dUnits 1 give CInt(29.6) = 30.
                DirectCast(cmbShellLength, Global.DevExpress.XtraEditors.TextEdit).Text = CInt(CInt(.ShellFinLength + udtMeas.Cb) * udtGlobal.dUnits).ToString
                ' Sleeve length and sleeve hem are shown to one decimal place, while the pant
                ' length and pant hem below are shown as whole numbers.
                DirectCast(cmbShellSleeveLength, Global.DevExpress.XtraEditors.TextEdit).Text = Math.Round((.ShellSleeveLength * udtGlobal.dUnits), 1).ToString
                DirectCast(cmbShellSleeveHemCir, Global.DevExpress.XtraEditors.TextEdit).Text = Math.Round((.ShellSleeveHemCir * udtGlobal.dUnits), 1).ToString
                DirectCast(cmbShellKneeWidth, Global.DevExpress.XtraEditors.TextEdit).Text = .ShellKneeWidth * udtGlobal.dUnits
                DirectCast(cmbShellKneeDepth, Global.DevExpress.XtraEditors.TextEdit).Text = .ShellKneeDepth * udtGlobal.dUnits
                DirectCast(cmbShellPantLength, Global.DevExpress.XtraEditors.TextEdit).Text = CInt((.ShellPantLength * udtGlobal.dUnits)).ToString
                DirectCast(cmbShellPantHemCir, Global.DevExpress.XtraEditors.TextEdit).Text = CInt((.ShellPantHemCir * udtGlobal.dUnits)).ToString

            End With

        Catch ex As Exception
            ' Any exception is reported through GeneralError with this method's name; controls
            ' already set keep their new values.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    
    ''' <summary>
    ''' Copies udtDefault into udtShell; SaveFitDefaultGlobals calls it only in the sloper (type 1)
    ''' branch. Several fields change name on the way: ShellFinLength becomes FinLength, HipShape
    ''' becomes LowHipDepth, ShellPantLength becomes PantsFinLength, and ArmDrop becomes
    ''' ArmDropSetting.
    ''' </summary>
    Friend Sub SetSloperOverlayGlobals()

        With udtShell

            .ShoulderLength = udtDefault.ShoulderLength
            .ShoulderPoint = udtDefault.ShoulderPoint
            .ShoulderHeight = udtDefault.ShoulderHeight

            .ChestEase = udtDefault.ChestEase
            .WaistEase = udtDefault.WaistEase
            .HipEase = udtDefault.HipEase
            .CrotchEase = udtDefault.CrotchEase
            .FinLength = udtDefault.ShellFinLength
            .SleeveLength = udtDefault.ShellSleeveLength
            .SleeveHem = udtDefault.ShellSleeveHemCir
            .FNeckDepth = udtDefault.FNeckDepth
            .BNeckDepth = udtDefault.BNeckDepth
            .NeckPoint = udtDefault.NeckPoint
            .NeckWidth = udtDefault.NeckWidth

            ' Same mirror rule as SetNewFitDefaultsGlobals: the front offset is the negation of
            ' NeckPoint and the back offset equals it.
            If .NeckPoint = 0 Then
                .FNeckPoint = 0
                .BNeckPoint = 0
            ElseIf .NeckPoint > 0 Then
                .FNeckPoint = .NeckPoint * -1
                .BNeckPoint = .NeckPoint
            ElseIf .NeckPoint < 0 Then
                .FNeckPoint = Math.Abs(.NeckPoint)
                .BNeckPoint = .NeckPoint
            End If

            ' The shoulder point is split the same way, so ShoulderPoint −0.25 gives
            ' FShoulderPoint 0.25 and BShoulderPoint −0.25.
            If .ShoulderPoint = 0 Then
                .FShoulderPoint = 0
                .BShoulderPoint = 0
            ElseIf .ShoulderPoint > 0 Then
                .FShoulderPoint = .ShoulderPoint * -1
                .BShoulderPoint = .ShoulderPoint
            ElseIf .ShoulderPoint < 0 Then
                .FShoulderPoint = Math.Abs(.ShoulderPoint)
                .BShoulderPoint = .ShoulderPoint
            End If

            ' Only ArmDropSetting is filled here; udtSetting receives ArmDrop in two fields,
            ' udtShell in one.
            .ArmDropSetting = udtDefault.ArmDrop
            .DartOverride = udtDefault.DartOverride
            .SideArmPoint = udtDefault.SideArmPoint
            .SideWaistPoint = udtDefault.SideWaistPoint
            .SideHipPoint = udtDefault.SideHipPoint
            .LowWaist = udtDefault.LowWaist
            .SsMove = udtDefault.SSMove
            .PantHemMove = udtDefault.PantHemMove
            .CfDrop = udtDefault.CfDrop
            .CbDrop = udtDefault.CbDrop
            .SsDrop = udtDefault.SsDrop
            .FCrotchExt = udtDefault.FCrotchExt
            .BCrotchExt = udtDefault.BCrotchExt
            .LowHipDepth = udtDefault.HipShape
            .HipDepth = udtDefault.HipDepth
            ' Knee values come from the Shell knee fields entered on the form, not from
            ' udtDefault.KneeWidth or KneeDepth, which OpenFitDefaultsWithSettings fills.
            .KneeDepth = udtDefault.ShellKneeDepth
            .KneeWidth = udtDefault.ShellKneeWidth
            .PantsFinLength = udtDefault.ShellPantLength
            .PantsHemCir = udtDefault.ShellPantHemCir
            .WildCut = udtDefault.WildCut

            .FChestWidth = udtDefault.FChestWidth
            .BChestWidth = udtDefault.BChestWidth
            .FChestLevel = udtDefault.FChestLevel
            .BChestLevel = udtDefault.BChestLevel
            .FCrotchHeight = udtDefault.FCrotchHeight
            .BCrotchHeight = udtDefault.BCrotchHeight
            .FCrotchWidth = udtDefault.FCrotchWidth
            .BCrotchWidth = udtDefault.BCrotchWidth
            ' The bra, strap and waist-fit values are not read from the form in
            ' SaveFitDefaultGlobals, so they pass on whatever udtDefault held beforehand.
            .BraHeight = udtDefault.BraHeight
            .BraCbHeight = udtDefault.BraCbHeight
            .BraCfHeight = udtDefault.BraCfHeight
            .BraCfWidth = udtDefault.BraCfWidth
            .BraUnderarmHeight = udtDefault.BraUnderarmHeight
            .BraBand = udtDefault.BraBand
            .StrapWidth = udtDefault.StrapWidth
            .FStrapOffset = udtDefault.FStrapOffset
            .BStrapOffset = udtDefault.BStrapOffset
            .WaistFit = udtDefault.WaistFit
        End With
    End Sub

End Module
