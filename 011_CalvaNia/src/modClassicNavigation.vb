''' <summary>
''' Routes a style-group key string to the routine that enables, resets or recalculates the matching
''' garment options, then refreshes the style through UpdateStyle. SetStyleOptions handles style and
''' option choices, often branching on the global garment type giGarmentType, and passes any
''' exception to GeneralError. EnableSettingsByStyle handles the measurement-style combo settings
''' and has no handler, so its exceptions reach the caller. Both read and change shared globals such
''' as udtStyle, udtStyleText, udtSetting and gbLoadStyle. A key that matches no case changes
''' nothing before UpdateStyle runs.
''' </summary>
Module modClassicNavigation

  Friend Sub SetStyleOptions(sStyleGroup As String)
    Try
      Select Case sStyleGroup
        Case "Style"
          ' The garment type decides which reset routine runs and which text names the style.
          ' Upper-body types take UStyle, while Skirt and Pants take LStyle. The combinations type
          ' runs no reset and only enables accessories.
          Select Case giGarmentType
            Case eGarmentTypes.CombinationsComponents
              Call EnableAccessories()
              ' The name is assigned only when gbLoadStyle is False, so a style being loaded keeps
              ' the name it was loaded with.
              If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

            Case eGarmentTypes.Sloper
              ' Only the Sloper and default branches set the shoulder-length reset flag before
              ' their reset call. The Skirt, Pants and combinations branches leave it as it was.
              gbResetShoulderLength = True
              Call ResetSloperStyles()
              Call EnableSloperControls()
              If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

            Case eGarmentTypes.Skirt
              Call ResetSkirtStyles()
              If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.LStyle

            Case eGarmentTypes.Pants
              Call ResetPantStyles()
              If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.LStyle

            Case Else
              gbResetShoulderLength = True
              Call ResetStyles()
              If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle
          End Select
          ' ResetStyleName(False) runs after every garment-type branch, once the style name has
          ' been settled.
          Call ResetStyleName(False)

        Case "SleeveTab"
          Call EnableSleeveStyles()
          Call SetSleeveStyles()

        Case "CollarTab"
          Call EnableCollarsTab()

        Case "PocketTab"
          Call EnablePocketsTab()

        Case "SkirtsTab"
          Call EnableDressSkirtStyles()

        Case "PantsTab"
          Call EnableJumpsuitPantStyles()

        Case "BeltBack"
          Call SetBeltBackStyles()

        Case "BeltFront"
          Call SetBeltFrontStyles()

        Case "BClosure"
          Call SetBackClosureStyles()

        Case "BDarts"
          Call SetBackDartStyles()

        ' All four pleat keys share one handler on AllFormSettings.
        Case "BKickPleat", "FKickPleat", "CbPleat", "CfPleat"
          Call AllFormSettings.EnablePleatSettings()

        Case "BNeck"
          Call SetBackNeckStyles()

        Case "BWaistPleats"
          ' The pleat flag is negated, so back dart shapes are enabled only while back waist
          ' pleats are off. The same rule applies to the front further down.
          Call EnableBackDartShapes(Not udtStyle.BWaistPleats)

        Case "BYokes"
          Call AllFormSettings.EnableBackYokes()

        Case "CollarStyle"
          Call SetCollarStyles()

        Case "DartStyle"
          Call SetPantDartOptions()

        Case "DressSkirt"
          Call SetDressWaistSkirtStyles()

        Case "FDarts"
          Call SetFrontDartStyles()

        Case "FNeck"
          Call SetFrontNeckStyles()

        Case "FWaistPleats"
          Call EnableFrontDartShapes(Not udtStyle.FWaistPleats)

        Case "FYokes"
          Call AllFormSettings.EnableFrontYokes()

        Case "HemShape"
          Call SetHemShapeOptions()

        Case "HemSweep"
          ' Skirts use their own hem sweep routine, and every other garment type uses the general
          ' one.
          Select Case giGarmentType
            Case eGarmentTypes.Skirt
              Call SetSkirtHemSweepOptions()

            Case Else
              Call SetHemSweepOptions()
          End Select

        Case "HemTreatment"
          Select Case giGarmentType
            Case eGarmentTypes.Pants
              Call SetPantHemTreatmentOptions()

            Case Else
              Call SetHemTreatmentOptions()
          End Select

        Case "InsetPleats"
          Call SetSkirtInsetPleatsOptions()

        Case "LapelStyle"
          Call EnableLapelStyles()

        Case "LClosure"
          ' Only Skirt and Pants have a lower closure routine. Any other garment type leaves this
          ' key with no effect.
          Select Case giGarmentType
            Case eGarmentTypes.Skirt
              Call SetSkirtClosureOptions()

            Case eGarmentTypes.Pants
              Call SetPantClosureOptions()
          End Select

        Case "Length"
          ' Length options are grouped by garment family. A type that is not listed, such as
          ' Sloper, falls through with no action.
          Select Case giGarmentType
            Case eGarmentTypes.Dress, eGarmentTypes.Skirt
              Call SetSkirtLengthOptions()

            Case eGarmentTypes.Jacket, eGarmentTypes.Sheath
              Call SetSheathLengthOptions()

            Case eGarmentTypes.Jumpsuit, eGarmentTypes.Pants
              Call SetPantLengthOptions()
          End Select

        Case "LPocket"
          Call EnableLowerPockets()

        Case "MidriffStyle"
          ' Any midriff style except Gathered disables the ruffle gathers combo, unless the
          ' hemline treatment is Ruffle. A ruffle hem therefore keeps the combo enabled.
          Select Case udtStyleText.MidriffStyle
            Case "Gathered"
              cmbRuffleGathers.Enabled = True
            Case Else
              If udtStyleText.HemlineTreatment <> "Ruffle" Then cmbRuffleGathers.Enabled = False
          End Select

        Case "NeckPoint"
          With udtSetting
            ' Only the sign of the combo text picks the branch; the magnitude comes from
            ' udtSetting.NeckPoint. For example, text "0.5" with NeckPoint 0.5 gives FNeckPoint
            ' -0.5 and BNeckPoint 0.5. Text "-0.5" gives FNeckPoint 0.5 and BNeckPoint -0.5. Text
            ' that CDbl cannot convert throws, and the Catch below handles it.
            If CDbl(cmbNeckPoint.Text) = 0 Then
              .FNeckPoint = 0
              .BNeckPoint = 0

            ElseIf CDbl(cmbNeckPoint.Text) > 0 Then
              ' This branch uses NeckPoint without Abs. A negative stored NeckPoint would
              ' therefore reverse the front and back signs here.
              .FNeckPoint = -.NeckPoint
              .BNeckPoint = .NeckPoint

            ElseIf CDbl(cmbNeckPoint.Text) < 0 Then
              .FNeckPoint = Math.Abs(.NeckPoint)
              .BNeckPoint = -Math.Abs(.NeckPoint)
            End If
          End With

        Case "NumBTorsoDarts"
          Call SetBackTorsoDarts()

        Case "NumFTorsoDarts"
          Call SetFrontTorsoDarts()

        Case "NumFWaistDarts"
          Call SetSkirtNumFWaistDarts()

        Case "NumBWaistDarts"
          Call SetSkirtNumBWaistDarts()

        Case "PantStyle"
          Call SetJumpsuitPantsOptions()

        Case "PantLegStyle"
          Call SetPantHemlinesByLegStyle()

        Case "PantHem"
          Call SetPantsHemlines()

        Case "PantWaist"
          Call SetPantWaistlineOptions()

        Case "PeplumStyle"
          Call SetPeplumStyles()

        Case "RaglanStyle"
          Call EnableRaglanSleeveStyles()

        Case "ShawlNotchShape"
          Call SetComboShawlNotchTypeSettings()

        Case "ShawlType"
          Call SetComboShawlCollarSettings()

        Case "SsPleat"
          Call SetSideBoxPleats()

        Case "SkirtFlounce"
          Call SetSkirtFlounceStyles()

        Case "SkirtGores"
          Call SetSkirtGores()

        Case "SkirtWaist"
          Call SetSkirtWaistlineOptions()

        ' The skirt and general wrap-shape keys share one routine.
        Case "SkirtWrapShape", "WrapShape"
          Call SetWrapShape()

        Case "SkirtYoke"
          Call SetSkirtYokeOptions()

        Case "Skort"
          Call SetSkortOptions()

        Case "SleeveConvertible"
          Call SetSleeveConvertible()

        Case "SleeveCuffs"
          Call SetSleeveCuffStyles()

        Case "SleeveHemShape"
          Call SetSleeveHemShape()

        Case "SleeveLength"
          Call SetSleeveLengthOptions()

        Case "SleeveSeam"
          Call SetSleeveUnderarmStyles()

        Case "SleeveStyle"
          Call SetSleeveStyles()

        Case "Styleline"
          Call SetStylelineOptions()

        Case "UClosure"
          Call SetFrontClosureStyles()

        Case "ULength"
          ' Bodice length options exist only for Dress and Jumpsuit. Other garment types do
          ' nothing for this key.
          Select Case giGarmentType
            Case eGarmentTypes.Dress
              Call SetDressBodiceLengthOptions()

            Case eGarmentTypes.Jumpsuit
              Call SetJumpsuitBodiceLengthOptions()
          End Select

        Case "TrainStyle"
          Call AllFormSettings.EnableTrainStyleSettings()

        Case "WaistFit"
          Call SetWaistFitOptions()

        Case "AppliedYokes"
          Call SetAppliedYokes()

        Case "YokeSeams"
          Call AllFormSettings.EnableYokeSeams()

        Case "YokeSeamStyles"
          Call AllFormSettings.EnableYokeSeamStyles()

      End Select

      ' UpdateStyle is inside the Try. If a dispatched routine throws, the refresh is skipped and
      ' only the error is reported.
      Call UpdateStyle()

    Catch ex As Exception
      ' The procedure name is taken through reflection and passed to GeneralError with the
      ' exception.
      Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
      Call GeneralError(sProcName, ex)
    End Try

  End Sub

  ''' <summary>
  ''' Dispatches combo-setting keys to their SetCombo routines. There is no Try here, so exceptions
  ''' from these routines or from UpdateStyle propagate to the caller.
  ''' </summary>
  Friend Sub EnableSettingsByStyle(sStyleGroup As String)
    Select Case sStyleGroup
      Case "CbDrop"
        Call SetComboCbDrop()

      Case "CfDrop"
        Call SetComboCfDrop()

      Case "CbExtension"
        Call SetComboCbExtension()

      Case "CfExtension"
        Call SetComboCfExtension()

      Case "FNeckDepth"
        ' Notch depth is recalculated only for handkerchief and pointed front necklines. Other
        ' necklines ignore this key.
        Select Case udtStyle.FNeckline
          Case eNecklineStyle.HandkerchiefNeck, eNecklineStyle.PointedNeck
            Call ChangeNotchDepth()

        End Select

      Case "FlapSize"
        Call SetComboFlapSize()

      Case "Flare"
        Call SetComboFlare()

      Case "FlareDepth"
        Call SetComboFlareDepth()

      Case "ComboLength"
        Call SetComboGarmentLength()

      Case "NeckPoint"
        Call SetComboNeckPoint()

      Case "NeckSplit"
        Call SetComboNeckSplit()

      Case "NeckWidth"
        Call SetComboNeckWidth()

      Case "PantYokeDepth"
        Call SetComboPantsYokeDepth()

      Case "PktSize"
        Call SetComboPocketSize()

      Case "RaiseWaist"
        Call SetComboRaiseWaist()

      Case "RuffleWidth"

      Case "Seams"
        Call SetComboSeamAllowance()

      Case "ShoulderHeight"
        Call SetComboShoulderHeight()

      Case "ShoulderLength"
        Call SetComboShoulderLength()

      Case "ShoulderPoint"
        Call SetComboShoulderPoint()

      Case "SleeveLength"
        Call SetComboSleeveLength()

      Case "SsDrop"
        Call SetComboSsDrop()

    End Select

    ' UpdateStyle runs for every key, including the ones that match no case.
    Call UpdateStyle()

  End Sub


End Module
