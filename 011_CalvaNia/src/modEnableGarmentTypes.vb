' Keeps the garment option controls consistent with the current garment type (giGarmentType) and
' style name (udtStyleText.UStyle), and resets style data to defaults. The enable routines switch
' buttons and combo boxes on or off. When a choice becomes unavailable, they move the numeric
' udtStyle field, its udtStyleText string and the checked button to an allowed value together.
' ResetStructures and the factory-setting routines write the udtStyle, udtStyleText, udtSetting
' and udtAccess defaults that the enable routines later read. gbLoadStyle gates the steps that
' would overwrite a style loaded with all of its values set, such as renaming and writing factory
' measurements.
Option Explicit On

Module modEnableGarmentTypes

  '=========================================================
  ' ResetStyles()
  '
  ' This routine calls a lot of other routines to
  ' turn on/off controls to make only those
  ' controls available for selections that fit the
  ' current garment type and style
  '=========================================================
  Friend Sub ResetStyles()
    ' Any exception from a called enabler goes to GeneralError with this routine's name. All later
    ' steps in the sequence are then skipped, so the controls can be left part-way updated.
    Try
      ' This is set before any enabler runs, so every routine called below sees the hem-shape flag
      ' as True. This routine never sets it back to False.
      gbSetHemShape = True

      ' Upper-body settings are applied first, ahead of the length change and every other enabler
      ' in this sequence.
      EnableUpperStyleSettings()
      ' The finished sheath length is recomputed only for a live edit, never while a saved style
      ' is loading. Types 2 and 4 pass 1, type 7 passes 5, and all other types skip the call.
      ' gbLengthChanged is read here but not cleared.
      If gbLoadStyle = False And gbLengthChanged = True Then
        If giGarmentType = 2 Then 'Skirt
          ChangeFinishedSheathLength(1)
        End If

        If giGarmentType = 4 Then 'Pants
          ChangeFinishedSheathLength(1)
        End If

        If giGarmentType = 7 Then 'Sheath Dress Garment Type
          ChangeFinishedSheathLength(5)
        End If
      End If


        ' These two calls run for every garment type, before the per-area enablers that follow.
        EnableInitialStyleSettings()

        SetComboShoulderLength()

        ' Each gbSet* flag, when True, skips its enabler so that an area already set up is not
        ' reworked. The flags are only read here, never changed.
        If gbSetFrontDarts = False Then
          EnableFrontDartsByStyle()
        End If
        If gbSetBackDarts = False Then
          EnableBackDartsByStyle()
        End If
        If gbSetFrontNeck = False Then
          EnableFrontNecklinesByStyle()
        End If
        If gbSetBackNeck = False Then
          EnableBackNecklinesByStyle()
        End If
        If gbSetFrontClosure = False Then
          EnableFrontClosuresByStyle()
        End If
        If gbSetBackClosure = False Then
          EnableBackClosuresByStyle()
        End If
        ' Shoulder placket and arm shape have no guard flag and are refreshed on every call.
        EnableShoulderPlacketByStyle()
        EnableArmShapeByStyle()

        ' The comparison is exact and, under the default binary compare, case-sensitive. For
        ' "Yoked" the empty Then branch leaves the yoke controls as they are. Every other style
        ' disables them.
        If udtStyleText.UStyle = "Yoked" Then
        Else
          EnableYokes(False)
        End If

        EnableWaistFitByStyle()

        ' Type 5 skips hem sweep, hem shape, hemline treatment and center extension. Hem treatment
        ' is further skipped whenever gbSetHemTreatment is True.
        If giGarmentType <> 5 Then
          EnableHemSweepByStyle()
        End If

        If giGarmentType <> 5 Then
          EnableHemShapeByStyle()
        End If

        If giGarmentType <> 5 And gbSetHemTreatment = False Then
          EnableHemlineTreatmentByStyle()
        End If

        If giGarmentType <> 5 Then
          EnableCenterExtensionByStyle()
        End If

        ' Only type 4 gets the center-back shape enabler.
        If giGarmentType = 4 Then
          EnableCenterBackShapeByStyle()
        End If

        ' Type 3 uses the dress-skirt pleat enabler and types 2, 4 and 7 the general one. Every
        ' other type touches neither.
        Select Case giGarmentType
          Case 3  'Dresses
            EnableDressSkirtPleatsByStyle()
          Case 2, 4, 7  'Skirts and pants, Sheath Dress
            EnablePleatsByStyle()
        End Select

        ' Types 3 and 5 share the waist-length enabler but pick different dart routines. Any other
        ' type runs neither.
        Select Case giGarmentType
          Case 3  'Dress Garment Type
            EnableDressWaistLengthsByStyle()
            EnableDressDartsByBodiceLength()
          Case 5  'Jumpsuit Garment Type
            EnableDressWaistLengthsByStyle()
            EnableJumpsuitDartsByBodiceLength()
          Case Else

        End Select

        ' For types 3, 5 and 7 the stylelines are disabled unless the style is exactly
        ' "Strapless", in which case they are left untouched.
        Select Case giGarmentType
          Case 3, 5, 7  'Dresses and Sheaths
            If Not udtStyleText.UStyle = "Strapless" Then
              EnableStylelines(False)
            End If
        End Select

        ' Trains are only considered for types 3 and 7.
        Select Case giGarmentType
          Case 3, 7  'Dresses and Sheaths
            EnableTrainsByStyle()
        End Select

        ' Types 2 and 4 disable peplum controls unless the style is "Peplum". Other types leave
        ' them alone.
        Select Case giGarmentType 'Skirts and Pants
          Case 2 'Garment type is skirt
            If Not udtStyleText.UStyle = "Peplum" Then
              EnablePeplumStyles(False)
            End If
          Case 4 'Garment type is pants
            If Not udtStyleText.UStyle = "Peplum" Then
              EnablePeplumStyles(False)
            End If
            ' The order matters: length options are first enabled for every pants style and then
            ' switched off for the six names below. For example, pants with style "Jeans" end
            ' disabled, while "Classic" ends enabled. Reversing the two steps would leave them
            ' enabled for all styles.
            EnableLengthOptions(True)
            Select Case udtStyleText.UStyle
              Case "Box", "Cropped", "Jeans", "Bolero", "Shrug", "Capelet"
                EnableLengthOptions(False)
              Case Else
                'Do nothing
            End Select
          Case Else
            'Do nothing
        End Select

    Catch ex As Exception
      Dim MethodName As String
      ' Reflection returns the enclosing method's name, so the error report names this routine
      ' without a hard-coded string.
      MethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(MethodName, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Enables or disables DressSkirtBtns and related hem controls for the current upper length,
  ''' waist fit, closure and waist styles. Every later rule only disables buttons. When the current
  ''' lower style (LStyle) falls among the disabled ones, it is moved to Classic so the data and the
  ''' checked button stay in step. The Wrap Dress block runs last and overrides the earlier
  ''' branches.
  ''' </summary>
  Friend Sub EnableDressSkirtStyles()
    ' All listed buttons start enabled except for the exact style "Wrap Dress". For that style,
    ' they all start disabled and the final Wrap Dress block re-enables only Classic and 5.
    Dim bSetFlag As Boolean = True

    Try
      If udtStyleText.UStyle = "Wrap Dress" Then
        bSetFlag = False
      End If

      ' These twenty assignments cover Classic and indexes 2 to 20. Indexes 21 to 23 are not in
      ' the list, so button 23 is only ever set to False in this routine.
      DressSkirtBtns(EnumDressSkirt.Classic).Enabled = bSetFlag
      DressSkirtBtns(2).Enabled = bSetFlag
      DressSkirtBtns(19).Enabled = bSetFlag
      DressSkirtBtns(7).Enabled = bSetFlag
      DressSkirtBtns(4).Enabled = bSetFlag
      DressSkirtBtns(5).Enabled = bSetFlag
      DressSkirtBtns(3).Enabled = bSetFlag
      DressSkirtBtns(6).Enabled = bSetFlag
      DressSkirtBtns(8).Enabled = bSetFlag
      DressSkirtBtns(9).Enabled = bSetFlag
      DressSkirtBtns(10).Enabled = bSetFlag
      DressSkirtBtns(20).Enabled = bSetFlag
      DressSkirtBtns(11).Enabled = bSetFlag
      DressSkirtBtns(12).Enabled = bSetFlag
      DressSkirtBtns(16).Enabled = bSetFlag
      DressSkirtBtns(13).Enabled = bSetFlag
      DressSkirtBtns(14).Enabled = bSetFlag
      DressSkirtBtns(15).Enabled = bSetFlag
      DressSkirtBtns(17).Enabled = bSetFlag
      DressSkirtBtns(18).Enabled = bSetFlag

      ' Upper lengths 1 and 2 share one branch, 3 and 4 each have their own, and any other length
      ' keeps every button at bSetFlag.
      Select Case udtStyle.ULength
        Case 1, 2
          ' UClosure 2 turns the skirt wrap shape on. Other closures leave it as it was.
          If udtStyle.UClosure = 2 Then
            EnableSkirtWrapShape(True)
          End If

          ' Waist fit 2 and every other fit both call SetDressWaistSkirtDarts first, then apply
          ' different button restrictions.
          Select Case udtStyle.WaistFit
            Case 2
              SetDressWaistSkirtDarts()

              ' Lower style 23 disables hem sweep button 2. If sweep 2 is the current choice, it
              ' moves to Straight and checks the button indexed by the new value, so no disabled
              ' sweep stays selected.
              If udtStyle.LStyle = 23 Then
                HemSweepBtns(2).Enabled = False

                If udtStyle.HemlineSweep = 2 Then
                  udtStyle.HemlineSweep = EnumHemSweep.Straight
                  udtStyleText.HemlineSweep = "Straight"

                  HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                End If
              End If

              ' With no front torso darts, button 23 is disabled. Nothing here enables it again.
              If udtStyle.NumFTorsoDarts = 0 Then
                DressSkirtBtns(23).Enabled = False
              End If

              DressSkirtBtns(19).Enabled = False
              DressSkirtBtns(8).Enabled = False
              DressSkirtBtns(9).Enabled = False
              DressSkirtBtns(13).Enabled = False
              DressSkirtBtns(16).Enabled = False
              DressSkirtBtns(14).Enabled = False
              DressSkirtBtns(20).Enabled = False

              ' The reset list covers every button disabled above plus 6, 10 and 12, which this
              ' branch leaves enabled. For example, LStyle 10 becomes Classic, and its text and
              ' checked button follow.
              Select Case udtStyle.LStyle
                Case 6, 8, 9, 10, 12, 13, 14, 16, 19, 20
                  DressSkirtBtns(EnumDressSkirt.Classic).Checked = True
                  udtStyle.LStyle = EnumDressSkirt.Classic
                  udtStyleText.LStyle = "Classic"
                Case Else
                  'Do nothing
              End Select

            Case Else
              SetDressWaistSkirtDarts()

              ' This applies the same style-23 hem sweep rule as the fit-2 branch, for every other
              ' waist fit.
              Select Case udtStyle.LStyle
                Case 23
                  HemSweepBtns(2).Enabled = False

                  If udtStyle.HemlineSweep = 2 Then
                    udtStyle.HemlineSweep = EnumHemSweep.Straight
                    udtStyleText.HemlineSweep = "Straight"

                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                  End If
                Case Else
                  'Do nothing
              End Select

              ' Closures 0 and 5 impose nothing, closure 3 disables four buttons, and any other
              ' closure disables nine. For example, UClosure 1 with LStyle 15 falls in 12 To 18
              ' and is moved to Classic.
              Select Case udtStyle.UClosure
                Case 0, 5
                  'Do nothing
                Case 3
                  DressSkirtBtns(16).Enabled = False
                  DressSkirtBtns(14).Enabled = False
                  DressSkirtBtns(17).Enabled = False
                  DressSkirtBtns(18).Enabled = False

                  Select Case udtStyle.LStyle
                    ' The range 16 To 18 matches 16, 17 and 18, so together with 14 it covers
                    ' exactly the four buttons disabled above.
                    Case 14, 16 To 18
                      DressSkirtBtns(EnumDressSkirt.Classic).Checked = True
                      udtStyle.LStyle = EnumDressSkirt.Classic
                      udtStyleText.LStyle = "Classic"
                    Case Else
                      'Do nothing
                  End Select

                Case Else
                  DressSkirtBtns(7).Enabled = False
                  DressSkirtBtns(8).Enabled = False
                  DressSkirtBtns(12).Enabled = False
                  DressSkirtBtns(13).Enabled = False
                  DressSkirtBtns(16).Enabled = False
                  DressSkirtBtns(14).Enabled = False
                  DressSkirtBtns(15).Enabled = False
                  DressSkirtBtns(17).Enabled = False
                  DressSkirtBtns(18).Enabled = False

                  Select Case udtStyle.LStyle
                    Case 7, 8, 12 To 18
                      udtStyle.LStyle = EnumDressSkirt.Classic
                      udtStyleText.LStyle = "Classic"
                      DressSkirtBtns(udtStyle.LStyle).Checked = True
                    Case Else
                      'Do nothing
                  End Select
              End Select
          End Select

        ' Upper length 3 disables seven buttons and resets any matching style. It then applies the
        ' waist-style and closure rules in turn, so one style can be checked against several lists
        ' in sequence.
        Case 3
          DressSkirtBtns(19).Enabled = False
          DressSkirtBtns(8).Enabled = False
          DressSkirtBtns(9).Enabled = False
          DressSkirtBtns(10).Enabled = False
          DressSkirtBtns(12).Enabled = False
          DressSkirtBtns(13).Enabled = False
          DressSkirtBtns(14).Enabled = False

          Select Case udtStyle.LStyle
            Case 8, 9, 10, 12, 13, 14, 19
              udtStyle.LStyle = EnumDressSkirt.Classic
              udtStyleText.LStyle = "Classic"
              DressSkirtBtns(udtStyle.LStyle).Checked = True
            Case Else
              'Do nothing
          End Select

          ' A front or a back waist style above 1 is enough to remove these six skirt choices.
          If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
            DressSkirtBtns(3).Enabled = False
            DressSkirtBtns(7).Enabled = False
            DressSkirtBtns(11).Enabled = False
            DressSkirtBtns(15).Enabled = False
            DressSkirtBtns(16).Enabled = False
            DressSkirtBtns(17).Enabled = False

            Select Case udtStyle.LStyle
              Case 3, 7, 11, 15, 16, 17
                udtStyle.LStyle = EnumDressSkirt.Classic
                udtStyleText.LStyle = "Classic"
                DressSkirtBtns(udtStyle.LStyle).Checked = True
              Case Else
                'Do nothing
            End Select
          End If

          ' This uses the same closure table as the length-1/2 branch, so closure 3 and the other
          ' closures restrict the same buttons here.
          Select Case udtStyle.UClosure
            Case 0, 5
              'Do nothing
            Case 3
              DressSkirtBtns(16).Enabled = False
              DressSkirtBtns(14).Enabled = False
              DressSkirtBtns(17).Enabled = False
              DressSkirtBtns(18).Enabled = False

              Select Case udtStyle.LStyle
                Case 14, 16 To 18
                  DressSkirtBtns(EnumDressSkirt.Classic).Checked = True
                  udtStyle.LStyle = EnumDressSkirt.Classic
                  udtStyleText.LStyle = "Classic"
                Case Else
                  'Do nothing
              End Select

            Case Else
              DressSkirtBtns(7).Enabled = False
              DressSkirtBtns(8).Enabled = False
              DressSkirtBtns(12).Enabled = False
              DressSkirtBtns(13).Enabled = False
              DressSkirtBtns(16).Enabled = False
              DressSkirtBtns(14).Enabled = False
              DressSkirtBtns(15).Enabled = False
              DressSkirtBtns(17).Enabled = False
              DressSkirtBtns(18).Enabled = False

              Select Case udtStyle.LStyle
                Case 7, 8, 12 To 18
                  DressSkirtBtns(EnumDressSkirt.Classic).Checked = True
                  udtStyle.LStyle = EnumDressSkirt.Classic
                  udtStyleText.LStyle = "Classic"
                Case Else
                  'Do nothing
              End Select
          End Select

          ' Only upper lengths 3 and 4 switch off the upper front and back waist darts.
          EnableUpperFrontWaistDarts(False)
          EnableUpperBackWaistDarts(False)

        ' Upper length 4 disables twelve buttons, including 23 and 6, then resets any style among
        ' them to Classic.
        Case 4
          DressSkirtBtns(23).Enabled = False
          DressSkirtBtns(6).Enabled = False
          DressSkirtBtns(8).Enabled = False
          DressSkirtBtns(9).Enabled = False
          DressSkirtBtns(10).Enabled = False
          DressSkirtBtns(12).Enabled = False
          DressSkirtBtns(13).Enabled = False
          DressSkirtBtns(16).Enabled = False
          DressSkirtBtns(14).Enabled = False
          DressSkirtBtns(15).Enabled = False
          DressSkirtBtns(19).Enabled = False
          DressSkirtBtns(20).Enabled = False

          Select Case udtStyle.LStyle
            Case 6, 8, 9, 10, 12, 13, 14, 15, 16, 19, 20, 23
              udtStyle.LStyle = EnumDressSkirt.Classic
              udtStyleText.LStyle = "Classic"
              DressSkirtBtns(udtStyle.LStyle).Checked = True
            Case Else
              'Do nothing
          End Select

          EnableUpperFrontWaistDarts(False)
          EnableUpperBackWaistDarts(False)

          ' The waist dart counts are overwritten with the torso dart counts. For example,
          ' NumFTorsoDarts 2 makes NumFWaistDarts 2, whatever it held before.
          udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
          udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

          ' For length 4 the waist-style rule removes 17, 7, 11, 18 and 3. This is a different set
          ' from the length-3 list above.
          If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
            DressSkirtBtns(17).Enabled = False
            DressSkirtBtns(7).Enabled = False
            DressSkirtBtns(11).Enabled = False
            DressSkirtBtns(18).Enabled = False
            DressSkirtBtns(3).Enabled = False

            Select Case udtStyle.LStyle
              Case 3, 7, 11, 17, 18
                udtStyle.LStyle = EnumDressSkirt.Classic
                udtStyleText.LStyle = "Classic"
                DressSkirtBtns(udtStyle.LStyle).Checked = True
              Case Else
                'do nothing
            End Select
          End If
        Case Else
          'do nothing
      End Select

      ' This block runs after every length branch, so its enables and resets are final for "Wrap
      ' Dress". Classic and button 5 are re-enabled and the curved hem sweep is disabled.
      If udtStyleText.UStyle = "Wrap Dress" Then
        DressSkirtBtns(EnumDressSkirt.Classic).Enabled = True
        DressSkirtBtns(5).Enabled = True
        HemSweepBtns(EnumHemSweep.Curved).Enabled = False

        Select Case udtStyle.LStyle
          ' Lower styles 2 to 4 and 6 to 20 are moved to Classic. Style 5 and any value outside
          ' those ranges are kept.
          Case 2 To 4, 6 To 20
            udtStyle.LStyle = EnumDressSkirt.Classic
            udtStyleText.LStyle = "Classic"
            DressSkirtBtns(udtStyle.LStyle).Checked = True
          Case Else
            'Do nothing
        End Select

        ' A curved sweep, now disabled, is replaced by Straight, with the text and checked button
        ' updated to match.
        If udtStyle.HemlineSweep = EnumHemSweep.Curved Then
          udtStyle.HemlineSweep = EnumHemSweep.Straight
          udtStyleText.HemlineSweep = "Straight"
          HemSweepBtns(udtStyle.HemlineSweep).Checked = True
        End If

        ' All hem shapes are switched off, then only Straight and Rotated are enabled again. Any
        ' other current shape is reset to Straight.
        EnableHemShape(False)

        HemShapeBtns(EnumHemShape.Straight).Enabled = True
        HemShapeBtns(EnumHemShape.Rotated).Enabled = True

        If udtStyle.HemShape = EnumHemShape.Straight Or udtStyle.HemShape = EnumHemShape.Rotated Then
          'Do nothing
        Else
          udtStyle.HemShape = EnumHemShape.Straight
          udtStyleText.HemShape = "Straight"
          HemShapeBtns(udtStyle.HemShape).Checked = True
        End If
      End If

    Catch ex As Exception
      Dim MethodName As String
      ' Reflection supplies this method's name to GeneralError.
      MethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(MethodName, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Sets the Enabled state of measurement combo boxes and dart buttons for the four fitting
  ''' (sloper) styles. Each branch writes a fixed pattern. Controls a branch does not name keep
  ''' their previous state; for example, Fitting Dress never sets cmbFLDartLength or
  ''' cmbBLDartLength. Any other style name changes nothing. There is no Try block, so exceptions
  ''' reach the caller.
  ''' </summary>
  Friend Sub EnableSloperControls()

    Select Case udtStyleText.UStyle
      Case "Fitting Dress"
        ' Fitting Dress opens the neck, shoulder, side-point, armhole and dart-override controls.
        ' It closes the front and back dart position combos.
        cmbFNeckDepth.Enabled = True
        cmbBNeckDepth.Enabled = True
        cmbNeckWidth.Enabled = True
        cmbNeckPoint.Enabled = True
        cmbNeckSplit.Enabled = True

        cmbFUDartLength.Enabled = True
        cmbBUDartLength.Enabled = True

        cmbFDartPosition.Enabled = False
        cmbBDartPosition.Enabled = False

        cmbDartPtVert.Enabled = True
        cmbDartPtHorz.Enabled = True
        cmbBTorsoDartPosition.Enabled = True

        cmbShoulderHeight.Enabled = True
        cmbShoulderLength.Enabled = True
        cmbShoulderPoint.Enabled = True

        cmbSideArmPoint.Enabled = True
        cmbSideWaistPoint.Enabled = True
        cmbSideHipPoint.Enabled = True

        cmbDartOverride.Enabled = True

        cmbArmhole.Enabled = True

        ' Rotate-to-armhole is unavailable for both front and back in this style.
        FWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        FWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        FWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = False

        BWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        BWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        BWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = False

        ' A torso dart setting equal to the now-disabled rotate option is moved to ShoulderSide
        ' and that button is checked, so the selection never rests on a disabled button.
        If udtStyle.NumFTorsoDarts = EnumFormDarts.RotateToArmhole Then
          udtStyle.NumFTorsoDarts = EnumFormDarts.ShoulderSide

          FWaistDartBtns(udtStyle.NumFTorsoDarts).Checked = True
        End If

        If udtStyle.NumBTorsoDarts = EnumFormDarts.RotateToArmhole Then
          udtStyle.NumBTorsoDarts = EnumFormDarts.ShoulderSide

          BWaistDartBtns(udtStyle.NumBTorsoDarts).Checked = True
        End If

        cmbChestEase.Enabled = True

        'Disable waist/hip controls
        cmbPantHemMove.Enabled = False
        cmbCrotchEase.Enabled = False
        chkWildCut.Enabled = False
        cmbSsMove.Enabled = False
        cmbPantHemMove.Enabled = False
        cmbCfDrop.Enabled = False
        cmbCbDrop.Enabled = False
        cmbSsDrop.Enabled = False
        cmbFCrotchExt.Enabled = False
        cmbBCrotchExt.Enabled = False

        cmbHipShape.Enabled = False
        cmbLowWaist.Enabled = False

        'Back darts follow the back shoulder dart setting
        UBDartBtns(EnumBackDarts.None).Enabled = gbBackShoulderDart
        ' All five back-dart buttons and the shoulder-dart-length combo follow gbBackShoulderDart.
        ' When it is False even None is greyed out. The current BDarts button is then checked
        ' regardless.
        UBDartBtns(EnumBackDarts.Shoulder).Enabled = gbBackShoulderDart
        UBDartBtns(EnumBackDarts.Elbow).Enabled = gbBackShoulderDart
        UBDartBtns(EnumBackDarts.Lateral).Enabled = gbBackShoulderDart
        UBDartBtns(EnumBackDarts.Fffd).Enabled = gbBackShoulderDart
        cmbBShoulderDartLen.Enabled = gbBackShoulderDart

        'Update arm shape
        UBDartBtns(udtStyle.BDarts).Checked = True
        ' The arm shape is enabled only in this branch and the crotch shape only for Fitting
        ' Pants. Both other branches disable both.
        EnableArmShape(True)

        EnableCrotchShape(False)
      Case "Strapless Fitting Dress"
        ' The strapless bodice has no neck, shoulder or armhole controls, and only the lower dart
        ' lengths are open.
        cmbFNeckDepth.Enabled = False
        cmbBNeckDepth.Enabled = False
        cmbNeckWidth.Enabled = False
        cmbNeckPoint.Enabled = False
        cmbNeckSplit.Enabled = False

        cmbFUDartLength.Enabled = False
        cmbBUDartLength.Enabled = False

        cmbFLDartLength.Enabled = True
        cmbBLDartLength.Enabled = True

        cmbFDartPosition.Enabled = False
        cmbBDartPosition.Enabled = False
        cmbBTorsoDartPosition.Enabled = True

        cmbBShoulderDartLen.Enabled = False
        cmbShoulderHeight.Enabled = False
        cmbShoulderLength.Enabled = False
        cmbShoulderPoint.Enabled = False

        cmbArmhole.Enabled = False

        cmbSideArmPoint.Enabled = True
        cmbSideWaistPoint.Enabled = False
        cmbSideHipPoint.Enabled = True

        cmbDartOverride.Enabled = False
        ' The dart override is forced to 0, and the combo text is rewritten only when the stored
        ' value differs, so the setting and the display agree.
        If Not udtSetting.DartOverride = 0 Then
          udtSetting.DartOverride = 0
          cmbDartOverride.Text = 0.ToString
        End If

        ' The same rotate-to-armhole restriction as Fitting Dress applies, including moving an
        ' affected torso dart setting to ShoulderSide.
        FWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        FWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        FWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = False

        BWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        BWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        BWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = False

        If udtStyle.NumFTorsoDarts = EnumFormDarts.RotateToArmhole Then
          udtStyle.NumFTorsoDarts = EnumFormDarts.ShoulderSide
          FWaistDartBtns(udtStyle.NumFTorsoDarts).Checked = True
        End If

        If udtStyle.NumBTorsoDarts = EnumFormDarts.RotateToArmhole Then
          udtStyle.NumBTorsoDarts = EnumFormDarts.ShoulderSide
          BWaistDartBtns(udtStyle.NumBTorsoDarts).Checked = True
        End If

        cmbChestEase.Enabled = True

        cmbCrotchEase.Enabled = False
        chkWildCut.Enabled = False
        cmbSsMove.Enabled = False
        cmbPantHemMove.Enabled = False
        cmbCfDrop.Enabled = False
        cmbCbDrop.Enabled = False
        cmbSsDrop.Enabled = False
        cmbFCrotchExt.Enabled = False
        cmbBCrotchExt.Enabled = False
        cmbHipShape.Enabled = False

        ' None is checked first, then the other four back-dart buttons are disabled. None's own
        ' Enabled state is left as it was.
        UBDartBtns(EnumBackDarts.None).Checked = True

        UBDartBtns(EnumBackDarts.Shoulder).Enabled = False
        UBDartBtns(EnumBackDarts.Elbow).Enabled = False
        UBDartBtns(EnumBackDarts.Lateral).Enabled = False
        UBDartBtns(EnumBackDarts.Fffd).Enabled = False

        'Update arm shape
        EnableArmShape(False)
        EnableCrotchShape(False)
      ' Fitting Skirt leaves rotate-to-armhole enabled and opens the waist drop, side-seam move
      ' and low-waist combos. Upper-body controls are closed.
      Case "Fitting Skirt"
        cmbCrotchEase.Enabled = False
        chkWildCut.Enabled = False

        cmbFNeckDepth.Enabled = False
        cmbBNeckDepth.Enabled = False
        cmbNeckWidth.Enabled = False
        cmbNeckPoint.Enabled = False
        cmbNeckSplit.Enabled = False

        cmbFUDartLength.Enabled = False
        cmbBUDartLength.Enabled = False

        cmbFDartPosition.Enabled = True
        cmbBDartPosition.Enabled = True

        cmbDartPtVert.Enabled = False
        cmbDartPtHorz.Enabled = False
        cmbBShoulderDartLen.Enabled = False
        cmbBTorsoDartPosition.Enabled = False

        cmbShoulderHeight.Enabled = False
        cmbShoulderLength.Enabled = False
        cmbShoulderPoint.Enabled = False

        cmbSideArmPoint.Enabled = False
        cmbSideWaistPoint.Enabled = False
        cmbSideHipPoint.Enabled = False

        cmbDartOverride.Enabled = False
        cmbArmhole.Enabled = False

        cmbDartPtVert.Enabled = False
        cmbDartPtHorz.Enabled = False

        FWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        FWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        FWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = True

        BWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        BWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        BWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = True

        cmbChestEase.Enabled = False
        cmbSsMove.Enabled = True
        cmbPantHemMove.Enabled = False
        cmbCfDrop.Enabled = True
        cmbCbDrop.Enabled = True
        cmbSsDrop.Enabled = True
        cmbFCrotchExt.Enabled = False
        cmbBCrotchExt.Enabled = False
        cmbHipShape.Enabled = False
        cmbLowWaist.Enabled = True

        UBDartBtns(EnumBackDarts.None).Enabled = False
        UBDartBtns(EnumBackDarts.Shoulder).Enabled = False
        UBDartBtns(EnumBackDarts.Elbow).Enabled = False
        UBDartBtns(EnumBackDarts.Lateral).Enabled = False
        UBDartBtns(EnumBackDarts.Fffd).Enabled = False

        'Update arm shape
        EnableArmShape(False)
        EnableCrotchShape(False)
      ' Fitting Pants is the only branch that opens the crotch ease, crotch extensions, wild cut,
      ' hem move and hip shape controls.
      Case "Fitting Pants"
        cmbCrotchEase.Enabled = True
        chkWildCut.Enabled = True
        cmbSsMove.Enabled = True
        cmbPantHemMove.Enabled = True
        cmbCfDrop.Enabled = True
        cmbCbDrop.Enabled = True
        cmbSsDrop.Enabled = True
        cmbFCrotchExt.Enabled = True
        cmbBCrotchExt.Enabled = True
        cmbHipShape.Enabled = True
        cmbLowWaist.Enabled = True

        cmbFNeckDepth.Enabled = False
        cmbBNeckDepth.Enabled = False
        cmbNeckWidth.Enabled = False
        cmbNeckPoint.Enabled = False
        cmbNeckSplit.Enabled = False

        cmbFUDartLength.Enabled = False
        cmbBUDartLength.Enabled = False

        cmbFDartPosition.Enabled = True
        ' The back dart position combo is set to False and then True, so it ends enabled.
        cmbBDartPosition.Enabled = False
        cmbBDartPosition.Enabled = True
        cmbDartPtHorz.Enabled = False
        cmbBShoulderDartLen.Enabled = False
        cmbBTorsoDartPosition.Enabled = False

        cmbShoulderHeight.Enabled = False
        cmbShoulderLength.Enabled = False
        cmbShoulderPoint.Enabled = False

        cmbSideArmPoint.Enabled = False
        cmbSideWaistPoint.Enabled = False
        cmbSideHipPoint.Enabled = False

        cmbDartOverride.Enabled = False

        cmbArmhole.Enabled = False

        cmbDartPtVert.Enabled = False
        cmbDartPtHorz.Enabled = False

        cmbChestEase.Enabled = False

        UBDartBtns(EnumBackDarts.None).Enabled = False
        UBDartBtns(EnumBackDarts.Shoulder).Enabled = False
        UBDartBtns(EnumBackDarts.Elbow).Enabled = False
        UBDartBtns(EnumBackDarts.Lateral).Enabled = False
        UBDartBtns(EnumBackDarts.Fffd).Enabled = False

        FWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        FWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        FWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = True

        BWaistDartBtns(EnumFormDarts.ShoulderSide).Enabled = True
        BWaistDartBtns(EnumFormDarts.Diagonal).Enabled = True
        BWaistDartBtns(EnumFormDarts.RotateToArmhole).Enabled = True

        'Enable Arm & Crotch Shape
        EnableArmShape(False)
        ' Only the pants sloper enables the crotch shape control, and it disables the arm shape.
        EnableCrotchShape(True)
      Case Else
        'Do nothing
    End Select
  End Sub

  ''' <summary>
  ''' Writes the fixed style defaults for the four fitting styles. Each numeric udtStyle value is
  ''' paired with its udtStyleText string. No controls are enabled here except the back-dart button
  ''' checked for Fitting Dress. There is no Try block.
  ''' </summary>
  Friend Sub ResetSloperStyles()

    ' The style name is reset only for a new style, not while a saved one is loading.
    If gbLoadStyle = False Then
      ResetStyleName(True)
    End If

    ' The center front and back extensions are zeroed for every style, including names that match
    ' no case below.
    udtSetting.CfExtension = 0
    udtSetting.CbExtension = 0

    Select Case udtStyleText.UStyle
      Case "Fitting Dress"
        udtStyle.ULength = EnumUpperLength.WaistLength
        udtStyleText.ULength = "Waist Length"

        udtStyle.WaistFit = EnumWaistFit.Fitted
        udtStyleText.WaistFit = "Fitted"

        udtStyle.UClosure = EnumUpperClosure.None
        udtStyleText.UClosure = "No Closure"

        udtStyle.BClosure = 1
        udtStyleText.BClosure = "Back Zipper"

        udtStyle.LClosure = EnumLowerClosure.BackZipper
        udtStyleText.LClosure = "Back Zipper"

        udtStyle.FDarts = EnumFormDarts.ShoulderSide
        udtStyleText.FDarts = "Side/Waist Dart"

        ' Back darts come from udtDefault with the name from GetDefaultBackShoulderDartName. The
        ' matching button is checked so the display follows the data.
        udtStyle.BDarts = udtDefault.BDarts
        udtStyleText.BDarts = GetDefaultBackShoulderDartName()
        UBDartBtns(udtStyle.BDarts).Checked = True

        udtStyle.FNeckline = EnumNeckline.Jewel
        udtStyleText.FNeckline = "Jewel"

        udtStyle.BNeckline = EnumNeckline.Jewel
        udtStyleText.BNeckline = "Jewel"

        udtStyle.HemShape = EnumHemShape.Straight
        udtStyleText.HemShape = "Straight"

        udtStyle.HemlineSweep = EnumHemSweep.Straight
        udtStyleText.HemlineSweep = "Straight"

        udtStyle.SleeveStyle = EnumSleeveStyle.SetIn
        udtStyleText.SleeveStyle = "Set In"

        udtStyle.SleeveSeam = EnumSleeveSeam.Tapered
        udtStyleText.SleeveSeam = "Tapered"

        udtStyle.SleeveHemShape = EnumHemShape.Straight
        udtStyleText.SleeveHemShape = "Straight"

      Case "Strapless Fitting Dress"
        udtStyle.WaistFit = EnumWaistFit.Fitted
        udtStyleText.WaistFit = "Fitted"

        udtStyle.UClosure = EnumUpperClosure.None
        udtStyleText.UClosure = "No Closure"

        udtStyle.BClosure = 1
        udtStyleText.BClosure = "Back Zipper"

        udtStyle.LClosure = EnumLowerClosure.BackZipper
        udtStyleText.LClosure = "Back Zipper"

        ' These two numeric values are set without a matching text, so the FDarts and BDarts
        ' strings keep whatever they held before.
        udtStyle.FDarts = 8
        udtStyle.BDarts = 5

        udtStyle.HemShape = EnumHemShape.Straight
        udtStyleText.HemShape = "Straight"

        udtStyle.HemlineSweep = EnumHemSweep.Straight
        udtStyleText.HemlineSweep = "Straight"

      Case "Fitting Skirt"
        udtStyle.LStyle = EnumDressSkirt.Classic
        ' The numeric value is Classic but the text is "Skirt". The pants branch writes "Classic"
        ' for the same value.
        udtStyleText.LStyle = "Skirt"

        udtStyle.HemlineSweep = EnumHemSweep.Straight
        udtStyleText.HemlineSweep = "Straight"

        ' Both lower-body slopers set the waistband width to 1.5. The bodice slopers leave it
        ' unchanged.
        udtSetting.WaistbandWidth = 1.5

      Case "Fitting Pants"
        udtStyle.LStyle = EnumDressSkirt.Classic
        udtStyleText.LStyle = "Classic"

        udtStyle.PantLegStyle = EnumPantLeg.Slim
        udtStyleText.PantLegStyle = "Slim Cut"

        udtSetting.WaistbandWidth = 1.5

      Case Else
        'Do nothing
    End Select

  End Sub

  ''' <summary>
  ''' Enables the accessory measurement combos that fit the current accessory style and fills them
  ''' with the stored measurements scaled by udtGlobal.dUnits. It then records the enabled set in
  ''' the udtAccess flags.
  ''' </summary>
  Friend Sub EnableAccessories()

    ' Factory measurements are written only for a new style. A style loaded with its own values
    ' keeps them.
    If gbLoadStyle = False Then 'Style not loaded from database where all values are set
      ResetStyleName(True)
      AccessoriesFactorySettings()
    End If

    ' All eight combos start disabled, so any style not listed below, or listed with an empty
    ' case, ends with none enabled.
    cmbALength.Enabled = False
    cmbAWidth.Enabled = False
    cmbADepth.Enabled = False
    cmbAHeight.Enabled = False
    cmbADiameter.Enabled = False
    cmbACircum.Enabled = False
    cmbOpenHeight.Enabled = False
    cmbOpenWidth.Enabled = False

    Select Case udtStyleText.UStyle
      Case "Bath Wrap"
        cmbALength.Enabled = True
        cmbAWidth.Enabled = True

        'Update Accessories
        cmbALength.Text = CDbl(udtAccess.Length * udtGlobal.dUnits).ToString
        ' Each display value is the stored measurement times udtGlobal.dUnits. CDbl keeps the
        ' fraction, so Bath Wrap shows the full scaled length and width.
        cmbAWidth.Text = CDbl(udtAccess.Width * udtGlobal.dUnits).ToString

      ' Neck Roll, Eye Mask, Bath Mitt and Turban enable nothing and leave the combo texts
      ' untouched.
      Case "Neck Roll"

      Case "Neck Pillow"
        cmbACircum.Enabled = True
        cmbAHeight.Enabled = True
        cmbAWidth.Enabled = True

        'Update Accessories
        cmbACircum.Text = CDbl(udtAccess.Circum * udtGlobal.dUnits).ToString
        cmbAHeight.Text = CDbl(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CDbl(udtAccess.Width * udtGlobal.dUnits).ToString

      Case "Eye Mask"
        'leave open

      Case "Bath Mitt"
        'leave open

      Case "Turban"
        'leave open

      Case "Evening Gloves"
        cmbACircum.Enabled = True
        cmbALength.Enabled = True

        ' CInt rounds to the nearest whole number, with halves going to the even neighbour. If
        ' dUnits were 2.54, a length of 6 would give 15.24 and display "15", and a circumference
        ' of 8 would give 20.32 and display "20". The CDbl styles would show the full decimal.
        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString

      Case "Thumbed Mitts"
        cmbALength.Enabled = True
        cmbACircum.Enabled = True

        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString

      Case "Chapel Mitts"
        cmbALength.Enabled = True
        cmbACircum.Enabled = True

        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString

      Case "Pointed Veil"
        cmbALength.Enabled = True
        cmbAWidth.Enabled = True

        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

      Case "Oval Veil"
        cmbALength.Enabled = True
        cmbAWidth.Enabled = True

        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

      Case "Brimmed Hat"
        cmbALength.Enabled = True
        cmbADepth.Enabled = True
        cmbAHeight.Enabled = True

        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString
        cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString

      Case "Shaped Hat"
        cmbALength.Enabled = True
        cmbADepth.Enabled = True
        cmbAHeight.Enabled = True

        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString
        cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString

      Case "Winter Hat"
        cmbACircum.Enabled = True
        cmbADepth.Enabled = True

        cmbACircum.Text = CDbl(udtAccess.Circum * udtGlobal.dUnits).ToString
        cmbADepth.Text = CDbl(udtAccess.Depth * udtGlobal.dUnits).ToString

      Case "Sun Hat"
        cmbAHeight.Enabled = True
        cmbADepth.Enabled = True
        cmbACircum.Enabled = True

        ' CStr of a Double produces the same current-culture text as ToString, so Sun Hat displays
        ' like the other CDbl styles.
        cmbAHeight.Text = CStr(CDbl(udtAccess.Height * udtGlobal.dUnits))
        cmbACircum.Text = CStr(CDbl(udtAccess.Circum * udtGlobal.dUnits))
        cmbADepth.Text = CStr(CDbl(udtAccess.Depth * udtGlobal.dUnits))

      Case "Rain Hat"
        cmbALength.Enabled = True
        cmbADepth.Enabled = True
        cmbAWidth.Enabled = True

        cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
        cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

      Case "Scalloped Clutch"
        cmbAHeight.Enabled = True
        cmbAWidth.Enabled = True

        cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

      Case "Gathered Clutch"
        cmbAHeight.Enabled = True
        cmbAWidth.Enabled = True
        cmbADepth.Enabled = True

        cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
        cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString

      Case "Reticule"
        cmbACircum.Enabled = True
        cmbAHeight.Enabled = True

        cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString

      Case "Clam Shell Purse"
        cmbAHeight.Enabled = True
        cmbAWidth.Enabled = True

        cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

      Case "Garment Bag"
        cmbAHeight.Enabled = True
        cmbAWidth.Enabled = True
        cmbADepth.Enabled = True

        cmbAHeight.Text = CDbl(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CDbl(udtAccess.Width * udtGlobal.dUnits).ToString
        cmbADepth.Text = CDbl(udtAccess.Depth * udtGlobal.dUnits).ToString

      Case "Bottle Carrier"
        cmbACircum.Enabled = True
        cmbAHeight.Enabled = True

        cmbACircum.Text = CDbl(udtAccess.Circum * udtGlobal.dUnits).ToString
        cmbAHeight.Text = CDbl(udtAccess.Height * udtGlobal.dUnits).ToString

      Case "Armband Case"
        cmbAHeight.Enabled = True
        cmbAWidth.Enabled = True
        cmbADepth.Enabled = True
        cmbACircum.Enabled = True
        ' Armband Case is the only style that enables the opening width and height combos.
        cmbOpenWidth.Enabled = True
        cmbOpenHeight.Enabled = True

        cmbAHeight.Text = CDbl(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CDbl(udtAccess.Width * udtGlobal.dUnits).ToString
        cmbADepth.Text = CDbl(udtAccess.Depth * udtGlobal.dUnits).ToString
        cmbACircum.Text = CDbl(udtAccess.Circum * udtGlobal.dUnits).ToString
        cmbOpenWidth.Text = CDbl(udtAccess.OpenWidth * udtGlobal.dUnits).ToString
        cmbOpenHeight.Text = CDbl(udtAccess.OpenHeight * udtGlobal.dUnits).ToString

      Case "Hand Warmer"
        cmbAHeight.Enabled = True
        cmbAWidth.Enabled = True

        cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
        cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

      Case Else

        'do nothing
    End Select

    ' The flags copy the final Enabled states. For example, Reticule leaves bCircum and bHeight
    ' True and the other six False.
    udtAccess.bCircum = cmbACircum.Enabled
    udtAccess.bDepth = cmbADepth.Enabled
    udtAccess.bDiameter = cmbADiameter.Enabled
    udtAccess.bHeight = cmbAHeight.Enabled
    udtAccess.bLength = cmbALength.Enabled
    udtAccess.bOpenHeight = cmbOpenHeight.Enabled
    udtAccess.bOpenWidth = cmbOpenWidth.Enabled
    udtAccess.bWidth = cmbAWidth.Enabled
  End Sub

  ''' <summary>
  ''' Writes default pocket values and default accessory dimensions for the current accessory style.
  ''' Only the dimensions named in a style's case are set. Others keep earlier values, so switching
  ''' from Bath Wrap to Reticule leaves Length 30 and Width 18 in udtAccess.
  ''' </summary>
  Friend Sub AccessoriesFactorySettings()

    ' Pockets and flaps are reset for every call, whatever the style, before the per-style
    ' dimensions.
    udtStyle.Pocket1 = 0
    udtStyle.Pocket5 = 0
    udtStyleText.Pocket1 = "No Pocket"
    udtStyleText.Pocket5 = "No Flap"

    udtSetting.UPocketHeight = 4 'Inches 10.16 cm
    udtSetting.UPocketWidth = 3 'Inches 7.62 cm

    udtSetting.UFLapHeight = 2 'Inches
    udtSetting.UFlapWidth = 3 'Inches

    ' The choice is made on udtStyleText.UStyle, so the style text must be set before this runs,
    ' as ResetStructures does for type 9.
    Select Case udtStyleText.UStyle 'Reset Accessory Defaults
      Case "Bath Wrap" 'Note this wrap is larger (30" x 18") than other wraps
        'Changed by request 10/10/2007
        udtAccess.Length = 30
        udtAccess.Width = 18
      Case "Neck Roll" 'Bolster Pillow
        'Not currently supported
      Case "Neck Pillow" 'Bolster Pillow
        udtAccess.Circum = 12
        udtAccess.Height = 8
        udtAccess.Width = 15
      ' Eye Mask, Bath Mitt and Turban have empty cases and leave all dimensions unchanged.
      Case "Eye Mask"
      Case "Bath Mitt"
      Case "Turban"
      Case "Evening Gloves"
        'Defaults from actual patterns
        udtAccess.Length = 6
        udtAccess.Circum = 6.0
      Case "Thumbed Mitts"
        'Guessed from pattern
        udtAccess.Length = 12
        udtAccess.Circum = 8.0
      Case "Chapel Mitts"
        'Guessed (needs higher variability)
        udtAccess.Length = 20
        udtAccess.Circum = 8.0
      Case "Pointed Veil"
        udtAccess.Length = 20
        udtAccess.Width = 48
      Case "Oval Veil"
        udtAccess.Length = 60
        udtAccess.Width = 16
      Case "Brimmed Hat"
        'Changed by request 10/10/2007
        udtAccess.Circum = 22
        udtAccess.Depth = 4.0 '10.16
        udtAccess.Height = 2.0 '5.08
      Case "Shaped Hat"
        'Changed by request 10/10/2007
        udtAccess.Circum = 22 ' 55.88
        udtAccess.Depth = 4.0 '10.16
        udtAccess.Height = 6.0 '15.24
      Case "Winter Hat"
        udtAccess.Circum = 10 '25.4
        udtAccess.Depth = 4.0 '10.16
      Case "Sun Hat"
        'Changed by request 10/10/2007
        udtAccess.Height = 6.0 '15.24
        udtAccess.Circum = 22
        udtAccess.Depth = 2.0
      Case "Rain Hat"
        udtAccess.Length = 25
        udtAccess.Depth = 12
        udtAccess.Width = 2
      Case "Scalloped Clutch"
        udtAccess.Height = 10
        udtAccess.Width = 12
      Case "Gathered Clutch"
        udtAccess.Height = 6
        udtAccess.Width = 10
        udtAccess.Depth = 2
      Case "Reticule"
        udtAccess.Height = 8 '20.32
        udtAccess.Circum = 15 '38.1
      Case "Clam Shell Purse"
        udtAccess.Height = 7 '17.78
        udtAccess.Width = 3 '7.62
      Case "Garment Bag"
        'Changed by request 10/10/2007
        udtAccess.Height = 30
        udtAccess.Width = 18
        udtAccess.Depth = 4 '10.16
      Case "Bottle Carrier"
        'Changed by request 10/10/2007
        udtAccess.Circum = 9 '22.86
        udtAccess.Height = 8 '20.32
      Case "Armband Case"
        'Changed by request 10/10/2007
        udtAccess.Height = 5 '12.7
        udtAccess.Width = 4 '10.16
        udtAccess.Depth = 0.5 '1.27
        udtAccess.Circum = 12 ' 30.48
        udtAccess.OpenWidth = 3 '7.62
        udtAccess.OpenHeight = 4 '10.16
      Case "Hand Warmer"
        udtAccess.Height = 7
        udtAccess.Width = 12
      Case Else
        'do nothing
    End Select

  End Sub

  ''' <summary>
  ''' Sets only the udtAccess flags for which measurements apply to the current style, without
  ''' touching controls or measurements. It matches EnableAccessories except that it also covers
  ''' "Open Hood".
  ''' </summary>
  Friend Sub EnableAccessoriesForSummary()
    Dim bShow As Boolean
    bShow = False

    ' All eight flags are cleared first, so an unlisted style ends with every flag False.
    udtAccess.bLength = bShow
    udtAccess.bWidth = bShow
    udtAccess.bDepth = bShow
    udtAccess.bHeight = bShow
    udtAccess.bDiameter = bShow
    udtAccess.bCircum = bShow
    udtAccess.bOpenHeight = bShow
    udtAccess.bOpenWidth = bShow

    Select Case udtStyleText.UStyle
      Case "Bath Wrap"
        udtAccess.bLength = True
        udtAccess.bWidth = True

      ' VB Select cases do not fall through, so Neck Roll keeps every flag False instead of taking
      ' Neck Pillow's three.
      Case "Neck Roll"
      Case "Neck Pillow"
        udtAccess.bCircum = True
        udtAccess.bHeight = True
        udtAccess.bWidth = True
      Case "Eye Mask"
        'leave open
      Case "Bath Mitt"
        'leave open
      Case "Turban"
        'leave open
      Case "Evening Gloves"
        udtAccess.bCircum = True
        udtAccess.bLength = True
      Case "Thumbed Mitts"
        udtAccess.bLength = True
        udtAccess.bCircum = True
      Case "Chapel Mitts"
        udtAccess.bLength = True
        udtAccess.bCircum = True
      Case "Pointed Veil"
        udtAccess.bLength = True
        udtAccess.bWidth = True
      Case "Oval Veil"
        udtAccess.bLength = True
        udtAccess.bWidth = True
      Case "Brimmed Hat"
        udtAccess.bLength = True
        udtAccess.bDepth = True
        udtAccess.bHeight = True
      Case "Shaped Hat"
        udtAccess.bLength = True
        udtAccess.bDepth = True
        udtAccess.bHeight = True
      Case "Winter Hat"
        udtAccess.bCircum = True
        udtAccess.bDepth = True
      Case "Sun Hat"
        udtAccess.bHeight = True
        udtAccess.bDepth = True
        udtAccess.bCircum = True
      ' Open Hood appears only here. EnableAccessories has no case for it and leaves all its
      ' combos disabled.
      Case "Open Hood"
        udtAccess.bHeight = True
        udtAccess.bDepth = True
      Case "Rain Hat"
        udtAccess.bLength = True
        udtAccess.bDepth = True
        udtAccess.bWidth = True
      Case "Scalloped Clutch"
        udtAccess.bHeight = True
        udtAccess.bWidth = True
      Case "Gathered Clutch"
        udtAccess.bHeight = True
        udtAccess.bWidth = True
        udtAccess.bDepth = True
      Case "Reticule"
        udtAccess.bCircum = True
        udtAccess.bHeight = True
      Case "Clam Shell Purse"
        udtAccess.bHeight = True
        udtAccess.bWidth = True
      Case "Garment Bag"
        udtAccess.bHeight = True
        udtAccess.bWidth = True
        udtAccess.bDepth = True
      Case "Bottle Carrier"
        udtAccess.bCircum = True
        udtAccess.bHeight = True
      Case "Armband Case"
        udtAccess.bHeight = True
        udtAccess.bWidth = True
        udtAccess.bDepth = True
        udtAccess.bCircum = True
        udtAccess.bOpenWidth = True
        udtAccess.bOpenHeight = True
      Case "Hand Warmer"
        udtAccess.bHeight = True
        udtAccess.bWidth = True

      Case Else

        'do nothing
    End Select

  End Sub

  ''' <summary>
  ''' Returns every style field to its defaults. It zeroes the sleeve, drop and crotch adjustments,
  ''' sets each udtStyle value, and clears the style name and notes only for a new style. Default
  ''' texts are then written, and a per-garment-type block overrides the closure, length and option
  ''' pairs. Callers read these values afterwards through the enable routines above.
  ''' </summary>
  Friend Sub ResetStructures()

    'Dress/skirt info
    gbFlareCf = False

    ' The armhole, neck and crotch tool flags are cleared so that no earlier tool state carries
    ' into the new style.
    gbArmholeFlag = False
    gbNeckFlag = False
    gbCrotchToolFlag = False

    ' Sleeve cap and bicep adjustments return to zero, and so does the side-seam move.
    gdCapDiff = 0
    gdBCapDiff = 0
    udtSetting.SleeveCapEase = 0
    gdBicepArmDrop = 0
    gdCapIncrement = 0
    udtSetting.SSMove = 0

    udtSetting.CfDrop = 0
    udtSetting.CbDrop = 0
    udtSetting.SsDrop = 0
    udtSetting.PantHemMove = 0

    ' All six crotch dimensions are zeroed, so pants drafting starts from the base sloper values.
    udtSetting.FCrotchHeight = 0
    udtSetting.BCrotchHeight = 0
    udtSetting.FCrotchWidth = 0
    udtSetting.BCrotchWidth = 0
    udtSetting.FCrotchExt = 0
    udtSetting.BCrotchExt = 0

    ' Arm, neck and pant pieces all go back to the Regular piece type.
    giArmPieceType = EnumArmPieceType.Regular
    giNeckPieceType = EnumNeckPieceType.Regular
    giPantPieceType = EnumPantPieceType.Regular

    ' Initialize Style structure
    udtStyle.UStyle = EnumUpperStyle.Classic
    udtStyle.LStyle = EnumLowerStyle.Classic
    udtStyle.ULength = EnumUpperLength.NoWaist
    udtStyle.LWaist = EnumLowerWaistline.Waistband
    udtStyle.FNeckline = EnumNeckline.Jewel
    udtStyle.BNeckline = EnumNeckline.Jewel
    udtStyle.FDarts = EnumFormDarts.ShoulderSide

    ' The back darts depend on the current shoulder length. Any nonzero length gives None with "No
    ' Darts", and a length of 0 gives Shoulder with "Shoulder".
    If Not udtSetting.ShoulderLength = 0 Then 'ShoulderLength = 0 is zero shoulder style on most sloper patterns
      udtStyle.BDarts = EnumBackDarts.None
      udtStyleText.BDarts = "No Darts"
    Else
      udtStyle.BDarts = EnumBackDarts.Shoulder
      udtStyleText.BDarts = "Shoulder"
    End If

    ' The plain numeric defaults here are written without enum names, so their meaning rests on
    ' the matching text values set below.
    udtStyle.LDarts = 1
    udtStyle.FWaistStyle = EnumFormWaistStyle.Straight
    udtStyle.BWaistStyle = EnumFormWaistStyle.Straight
    udtStyle.UYoke = EnumUpperYoke.None
    udtStyle.LYoke = EnumLowerYoke.Straight
    udtStyle.YokeSeam = EnumYokeSeam.Armhole
    udtStyle.YokeStyle = EnumYokeStyle.Straight
    udtStyle.FYoke = False
    udtStyle.BYoke = False
    udtStyle.CollarStyleLine = EnumCollarStyleLine.Straight
    udtStyle.CollarStyle = EnumCollar.None
    udtStyle.CollarRollType = EnumCollarRollType.Roll
    udtStyle.ShawlType = EnumShawlType.Standard
    udtStyle.NotchShape = EnumNotchShape.Straight
    udtStyle.LapelStyle = EnumLapelStyle.Traditional
    udtStyle.LapelShape = EnumLapelShape.Straight
    udtStyle.Lining = EnumLining.FacingsOnly
    udtStyle.CollarBand = False
    udtStyle.SleeveStyle = EnumSleeveStyle.None
    udtStyle.SleeveCuff = EnumSleeveCuff.None
    udtStyle.SleevePlacket = EnumSleevePlacket.None
    udtStyle.SleeveHemShape = EnumHemShape.Straight
    udtStyle.SleeveGodetStyle = EnumGodetStyle.Triangle
    udtStyle.SleevePleat = 1
    udtStyle.SleeveSeam = EnumSleeveSeam.Tapered
    udtStyle.RaglanStyle = 1
    udtStyle.ArmholeType = 1
    udtStyle.PeplumStyle = EnumPeplumStyle.Straight
    udtStyle.KimonoStyle = EnumKimonoSleeveStyle.Rounded
    udtStyle.PantDartStyle = EnumPantDarts.Fitted
    udtStyle.FDartShape = EnumFDartShape.Straight
    udtStyle.BDartShape = EnumBDartShape.Straight
    udtStyle.SkirtWrapShape = EnumSkirtWrapShape.Straight
    udtStyle.MidriffStyle = EnumMidriffStyle.Straight
    udtStyle.CbBackStyle = EnumCBBackStyle.Straight
    udtStyle.Styleline = EnumStyleline.VNeckLine
    udtStyle.InsetPleats = EnumInsetPleats.SidePanel
    udtStyle.NumGores = EnumNumberOfGores.SixGore
    udtStyle.NumTiers = EnumNumberOfTiers.ThreeTiers
    udtStyle.SkirtFlounce = EnumSkirtFlounce.Circular
    udtStyle.StrapStyle = 1
    udtStyle.CasingStyle = 1
    udtStyle.WaistFit = EnumWaistFit.Fitted
    udtStyle.HemlineSweep = EnumHemSweep.Straight
    udtStyle.HemlineTreatment = EnumHemlineTreatment.None
    udtStyle.HemShape = EnumHemShape.Straight
    udtStyle.GodetStyle = EnumGodetStyle.Triangle
    udtStyle.FWaistPleats = False
    udtStyle.BWaistPleats = False
    udtStyle.BeltedFront = False
    udtStyle.BeltedBack = False
    udtStyle.CFBoxPleat = False
    udtStyle.CbBoxPleat = False
    udtStyle.SsBoxPleat = False
    udtStyle.FKickPleat = False
    udtStyle.BKickPleat = False
    udtStyle.BeltLoops = False
    udtStyle.SkortPanel = False
    udtStyle.LPocket = EnumLPocket.None
    udtStyle.Pocket1 = EnumPocket.None
    udtStyle.Pocket2 = EnumPocket.None
    udtStyle.Pocket3 = EnumPocket.None
    udtStyle.Pocket4 = EnumPocket.None
    udtStyle.Pocket5 = EnumPocket.None
    udtStyle.Pocket6 = EnumPocket.None
    udtStyle.Pocket7 = EnumPocket.None
    udtStyle.Pocket8 = EnumPocket.None
    udtStyle.TrainStyle = EnumTrainStyle.None
    udtStyle.TrainHemline = EnumTrainHemline.Straight
    udtStyle.TrainWaist = 1
    udtStyle.PantLegStyle = EnumPantLeg.Slim
    udtStyle.PantsHemline = EnumLegOpening.None

    'Initial settings
    udtStyle.CrotchCut = EnumCrotchCut.Slack
    udtStyle.WildCut = False
    udtStyle.SleeveDetachable = False
    udtStyle.SleeveGusset = False
    udtStyle.PantGusset = False
    udtStyle.KneePleat = False
    udtStyle.ShoulderPlacket = False

    ' The style name is reset and the view, notes, swatch and fabric strings are cleared only for
    ' a new style. A loading style keeps its saved text.
    If gbLoadStyle = False Then
      ResetStyleName(True)

      udtStyle.FrontView = ""
      udtStyle.SideView = ""
      udtStyle.BackView = ""
      udtStyle.Notes = ""
      udtLayout.Swatch = ""
      udtLayout.FabricDesc = ""
    End If

    ' The default texts are written after the numeric values. The garment-type block below
    ' rewrites several of these pairs, such as ULength and the closures.
    udtStyleText.UStyle = "Classic"
    udtStyleText.LStyle = "Classic"
    udtStyleText.FNeckline = "Jewel"
    udtStyleText.BNeckline = "Jewel"
    udtStyleText.FDarts = "Side"
    udtStyleText.LDarts = "Darts"
    udtStyleText.LWaistline = "Waistband"
    udtStyleText.PantDartStyle = "Darts"
    udtStyleText.FDartShape = "Straight"
    udtStyleText.BDartShape = "Straight"
    udtStyleText.CollarStyle = "No Collar"
    udtStyleText.CollarRollType = "Roll"
    udtStyleText.CollarStyleLine = "Straight"
    udtStyleText.ShawlType = "Standard"
    udtStyleText.NotchShape = "Straight"
    udtStyleText.LapelStyle = "Traditional"
    udtStyleText.LapelShape = "Straight"
    udtStyleText.Lining = "Facings Only"
    udtStyleText.SleeveStyle = "No Sleeve"
    udtStyleText.SleeveLenOption = "Wrist"
    udtStyleText.SleeveCuff = "No Cuff"
    udtStyleText.SleeveGodetStyle = "Triangle"
    udtStyleText.SleevePlacket = "No Placket"
    udtStyleText.SleeveHemShape = "Straight"
    udtStyleText.SleeveSeam = "Tapered"
    udtStyleText.SleevePleat = "Vertical"
    udtStyleText.RaglanStyle = "One Piece"
    udtStyleText.LPocket = "No Pocket"
    udtStyleText.Pocket1 = "No Pocket"
    udtStyleText.Pocket2 = "No Pocket"
    udtStyleText.Pocket3 = "No Pocket"
    udtStyleText.Pocket4 = "No Pocket"
    udtStyleText.Pocket5 = "No Flap"
    udtStyleText.Pocket6 = "No Flap"
    udtStyleText.Pocket7 = "No Flap"
    udtStyleText.Pocket8 = "No Flap"
    udtStyleText.ULength = "Waist Length"
    udtStyleText.MidriffStyle = "Straight"
    udtStyleText.GodetStyle = "Triangle"
    udtStyleText.HemShape = "Straight"
    udtStyleText.WaistFit = "Fitted"
    udtStyleText.FWaistStyle = "Straight"
    udtStyleText.BWaistStyle = "Straight"
    udtStyleText.HemlineSweep = "Straight"
    udtStyleText.HemlineTreatment = "None"
    udtStyleText.PeplumStyle = "Straight"
    udtStyleText.KimonoStyle = "Rounded"
    udtStyleText.CbBackStyle = "Straight"
    udtStyleText.UYoke = "No Yoke"
    udtStyleText.LYoke = "Straight"
    udtStyleText.YokeSeam = "Armhole"
    udtStyleText.YokeStyle = "Straight"
    udtStyleText.TrainStyle = "No Train"
    udtStyleText.TrainWaist = "Fitted"
    udtStyleText.TrainHemline = "Straight"
    udtStyleText.SkirtWrapShape = "Straight"
    udtStyleText.InsetPleats = "Side Panel"
    udtStyleText.NumGores = "6 Gore"
    udtStyleText.NumTiers = "3 Tiers"
    udtStyleText.SkirtFlounce = "Circular"
    udtStyleText.PantLegStyle = "Slim Cut"
    udtStyleText.PantsHemline = "None"
    udtStyleText.CrotchCut = "Slack Cut"
    udtStyleText.StretchFactor = "No Stretch"

    ' This override depends on giGarmentType being set before the call. An unlisted type,
    ' including 2 and 4, takes the Case Else defaults.
    Select Case giGarmentType

      Case 1 'Dress
        ' A torso dart count is replaced with ShoulderSide only when it is 0. A nonzero count
        ' carries over unchanged.
        If udtStyle.NumFTorsoDarts = 0 Then
          udtStyle.NumFTorsoDarts = EnumFormDarts.ShoulderSide
        End If

        If udtStyle.NumBTorsoDarts = 0 Then
          udtStyle.NumBTorsoDarts = EnumFormDarts.ShoulderSide
        End If

        ' The style text becomes "Fitting Dress", which later selects that branch in
        ' ResetSloperStyles and EnableSloperControls.
        udtStyleText.UStyle = "Fitting Dress"
        udtStyle.UClosure = EnumUpperClosure.None
        udtStyleText.UClosure = "No Closure"
        udtStyle.BClosure = 1
        udtStyleText.BClosure = "Back Zipper"
        udtStyle.LClosure = EnumLowerClosure.BackZipper
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.SleeveStyle = EnumSleeveStyle.SetIn
        udtStyleText.SleeveStyle = "Set In"
        udtStyle.ArmholeType = 1
        udtStyle.ULength = EnumUpperLength.NoWaist
        udtStyleText.ULength = "No Waistline"

      Case 3 'Dress with Skirt
        udtStyle.UClosure = EnumUpperClosure.None
        udtStyleText.UClosure = "No Closure"
        udtStyle.BClosure = 1
        udtStyleText.BClosure = "Back Zipper"
        udtStyle.LClosure = EnumUpperClosure.None
        udtStyleText.LClosure = "No Closure"
        udtStyle.ULength = EnumUpperLength.WaistLength
        udtStyleText.ULength = "Waist Length"
        udtStyle.SkirtLenOption = EnumDressSkirtLength.Knee
        udtStyleText.SkirtLenOption = "Knee"

      ' Types 6 and 8 set only lower-garment values. Their upper closures are not written here,
      ' and ULength keeps the NoWaist value set above.
      Case 6, 8 '  'Skirts and Jumpsuit
        udtStyle.LClosure = EnumLowerClosure.BackZipper
        udtStyleText.LClosure = "Back Zipper"

        udtStyle.LWaist = EnumLowerWaistline.Waistband 'Default Waistband
        udtStyleText.LWaistline = "Waistband"
        udtStyle.PantLenOption = EnumDressSkirtLength.Pants
        udtStyleText.PantLenOption = "Pant"
        udtStyle.SkirtLenOption = EnumDressSkirtLength.Knee
        udtStyleText.SkirtLenOption = "Knee"
        udtStyle.PantLegStyle = EnumPantLeg.Slim 'Default Slim Cut
        udtStyleText.PantLegStyle = "Slim Cut"

      ' Type 5 sets the single-breasted upper and lower closures, no back closure, no waistline,
      ' and the slim pant leg.
      Case 5 '  'Jumpsuits
        udtStyle.UClosure = EnumUpperClosure.SingleBreasted
        udtStyleText.UClosure = "Single Breasted"
        udtStyle.BClosure = EnumUpperClosure.None
        udtStyleText.BClosure = "No Closure"
        udtStyle.LClosure = EnumUpperClosure.SingleBreasted
        udtStyleText.LClosure = "Single Breasted"
        udtStyle.ULength = EnumUpperLength.NoWaist
        udtStyleText.ULength = "No Waistline"
        udtStyle.PantLenOption = EnumDressSkirtLength.Pants
        udtStyleText.PantLenOption = "Pant"
        udtStyle.PantLegStyle = EnumPantLeg.Slim 'Default Slim Cut
        udtStyleText.PantLegStyle = "Slim Cut"

      Case 9
        'Bath Wrap

        'Set UPPER Settings
        udtStyle.UStyle = EnumUpperStyle.Classic
        ' The style text is set to "Bath Wrap" before AccessoriesFactorySettings, because that
        ' routine selects on it. Here it loads Length 30 and Width 18.
        udtStyleText.UStyle = "Bath Wrap"
        AccessoriesFactorySettings()
      Case 7
        'Sheath Dress   ***************************************

        'Set UPPER Settings
        udtStyle.UClosure = EnumUpperClosure.SingleBreasted
        udtStyleText.UClosure = "Single Breasted"
        udtStyle.BClosure = EnumUpperClosure.None
        udtStyleText.BClosure = "No Closure"
        udtStyle.LClosure = EnumUpperClosure.SingleBreasted
        udtStyleText.LClosure = "Single Breasted"
        udtStyle.ULength = EnumUpperLength.NoWaist
        udtStyleText.ULength = "No Waistline"
        ' Type 7 defaults to a knee-length sheath. The Case Else block uses the same closures but
        ' a short sheath length.
        udtStyle.SheathLenOption = EnumSheathLength.Knee
        udtStyleText.SheathLenOption = "Knee"

      Case Else
        udtStyle.UClosure = EnumUpperClosure.SingleBreasted
        udtStyleText.UClosure = "Single Breasted"
        udtStyle.BClosure = EnumUpperClosure.None
        udtStyleText.BClosure = "No Closure"
        udtStyle.LClosure = EnumUpperClosure.SingleBreasted
        udtStyleText.LClosure = "Single Breasted"
        udtStyle.ULength = EnumUpperLength.NoWaist
        udtStyleText.ULength = "No Waistline"
        udtStyle.SheathLenOption = EnumSheathLength.Short
        udtStyleText.SheathLenOption = "Short"

    End Select

  End Sub

End Module
