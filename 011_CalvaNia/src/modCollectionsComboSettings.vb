''' <summary>
''' Keeps pattern settings, style choices and form controls consistent after one setting changes:
''' each Friend Sub reads the shared udtSetting, udtStyle, udtStyleText and udtMeas records, clamps
''' or derives dependent values, and writes them back to those records and to controls such as
''' cmbHipDepth, LiningBtns or lstSleeveStyles. Stored values are shown in combo text after
''' multiplying by udtGlobal.dUnits and rounding to udtGlobal.RoundUnits (or to a whole number via
''' CInt in the flare and yoke routines), while the pocket routines go the other way and divide
''' displayed text by dUnits. Several routines leave defaults alone while gbLoadStyle is set, so
''' values loaded with a style survive. ResetCollectionsNeckPoint writes cmbNeckPoint.Text and then
''' calls SetCollectionsComboNeckPoint, which tests that text.
''' </summary>
Module modCollectionsComboSettings

  ''' <summary>
  ''' Message text and CustomBox return value, set by SetCollectionsComboFlareDepth when it warns.
  ''' </summary>
  Private sMsg As String = "'"
  Private iResponse As Integer = 0

#Region "Settings"

  Friend Sub SetCollectionsComboRaiseWaist()

    ' Only upper length codes 2 and 3 trigger the waistline change; any other code leaves it as
    ' is.
    If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
      ChangeRaiseWaistline()
    End If

  End Sub
  Friend Sub SetCollectionsComboPantsYokeDepth()

    ' Hip depth must stay below the yoke depth: with LYokeDepth 8 and HipDepth 7 the hip moves to
    ' 9; equal values are left untouched.
    If udtSetting.LYokeDepth > udtSetting.HipDepth Then

      udtSetting.HipDepth = udtSetting.LYokeDepth + 1

      cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End If

  End Sub
  ''' <summary>
  ''' Takes the three drops as stored values and mirrors each to its combo in display units, so
  ''' callers pass internal values, not combo text.
  ''' </summary>
  Friend Sub ResetCollectionsWaistDropCombos(ByVal dCfDrop As Double,
                                             ByVal dCbDrop As Double, ByVal dSsDrop As Double)

    udtSetting.CfDrop = dCfDrop
    udtSetting.CbDrop = dCbDrop
    udtSetting.SsDrop = dSsDrop

    cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

  End Sub
  Friend Sub ResetCollectionsNeckPoint(ByVal bEnabled As Boolean)

    ' When disabling outside style loading, the neck point is zeroed and its combo disabled;
    ' otherwise the default is restored unless a style is loading, which keeps the loaded value.
    ' This branch does not re-enable the combo.
    If Not bEnabled And Not gbLoadStyle Then

      udtSetting.NeckPoint = 0.0
      cmbNeckPoint.Enabled = False

    Else

      If Not gbLoadStyle Then

        udtSetting.NeckPoint = udtDefault.NeckPoint

      End If

    End If

    ' The text must be written before the call below, because SetCollectionsComboNeckPoint picks
    ' its branch from this combo text.
    cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    SetCollectionsComboNeckPoint()

  End Sub
  ''' <summary>
  ''' A nonzero front extension sets hem width to the seam allowance; a negative one also caps the
  ''' front dart so it ends 0.25 short of the shortened length, e.g. FinLength 20, CfExtension -3,
  ''' default dart 18 gives 17 &lt; 18, so the dart becomes 16.75. A zero extension restores the
  ''' default hem width without touching the dart combo.
  ''' </summary>
  Friend Sub SetCollectionsComboCfExtension()

    '*** 07/18/2019 ***

    If udtSetting.CfExtension <> 0 Then

      udtSetting.HemWidth = udtSetting.SeamAll

      If udtSetting.CfExtension < 0 Then

        udtSetting.LFDartLength = udtDefault.LFDartLength

        If (udtSetting.FinLength - Math.Abs(udtSetting.CfExtension)) < udtSetting.LFDartLength Then

          udtSetting.LFDartLength = udtSetting.FinLength - Math.Abs(udtSetting.CfExtension) - 0.25

        End If

      Else

        udtSetting.LFDartLength = udtDefault.LFDartLength

      End If

      cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    Else

      udtSetting.HemWidth = udtDefault.HemWidth

    End If

  End Sub
  ''' <summary>
  ''' Same hem and dart rule as the front extension, applied to the back dart, plus a lining
  ''' restriction for skirts.
  ''' </summary>
  Friend Sub SetCollectionsComboCbExtension()

    'NOTE: To prevent forcing extensions on pants, shorts and shirt
    '      patterns, these comment blocks marked NOTEs should prevent
    '      that problem. Extensions in pants and shorts are computed
    '      before the waistline adjustments, so they are calculated 
    '      into the CB point to define the new CB level. Shirt 
    '      extensions are yet not computed in the same area. For now
    '      they will not be forced to match the base pattern.

    '*** 07/18/2019 ***

    If udtSetting.CbExtension <> 0 Then

      udtSetting.HemWidth = udtSetting.SeamAll

      If udtSetting.CbExtension < 0 Then

        udtSetting.LBDartLength = udtDefault.LBDartLength

        If (udtSetting.FinLength - Math.Abs(udtSetting.CbExtension)) < udtSetting.LBDartLength Then

          udtSetting.LBDartLength = udtSetting.FinLength - Math.Abs(udtSetting.CbExtension) - 0.25

        End If

      Else

        udtSetting.LBDartLength = udtDefault.LBDartLength

      End If

      cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    Else

      udtSetting.HemWidth = udtDefault.HemWidth

    End If

    ' For skirts, a nonzero back extension forces lining option 1, "Facings Only", and disables
    ' option 2; a zero extension re-enables option 2 without changing the current choice.
    If giGarmentType = enuGarments.Skirt Then

      If udtSetting.CbExtension <> 0 Then

        LiningBtns(1).Enabled = True
        LiningBtns(2).Enabled = False

        udtStyle.Lining = 1
        udtStyleText.Lining = "Facings Only"
        LiningBtns(udtStyle.Lining).Checked = True

      Else

        LiningBtns(2).Enabled = True

      End If

    End If

  End Sub
  Friend Sub SetCollectionsComboFlare()

    If udtSetting.HemFlare > 0 Then

      udtStyle.HemlineSweep = 2
      udtStyleText.HemlineSweep = "Flared"
      HemSweepBtns(udtStyle.HemlineSweep).Checked = True

      ' The listed lower styles keep the flare depth combo disabled even when flared.
      Select Case udtStyleText.LStyle
        Case "Double U Yoke", "Flared Hip Yoke", "Godet Insert", "Stepped Panel",
           "Eight Panel", "Yoked with Side Pleats", "Side Pleats", "Side Train",
           "Yoked with Side Train", "X Yoke"

          cmbFlareDepth.Enabled = False

        Case Else

          cmbFlareDepth.Enabled = True

      End Select

      ' Flare depth must end at least 3 above the finished length: FinLength 24 with FlareDepth 22
      ' becomes 21.
      If udtSetting.FlareDepth > udtSetting.FinLength - 3 Then

        udtSetting.FlareDepth = udtSetting.FinLength - 3

        cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString

      End If

    Else

      ' Zero or negative flare disables the depth combo and falls back to the straight sweep.
      cmbFlareDepth.Enabled = False

      udtStyle.HemlineSweep = 1
      udtStyleText.HemlineSweep = "Straight"
      HemSweepBtns(udtStyle.HemlineSweep).Checked = True

    End If

  End Sub
  ''' <summary>
  ''' Same 3-unit clamp as SetCollectionsComboFlare, but the user is told first through CustomBox.
  ''' </summary>
  Friend Sub SetCollectionsComboFlareDepth()

    If udtSetting.FlareDepth > udtSetting.FinLength - 3 Then

      sMsg = "Flare depth cannot be lower than skirt length."
      iResponse = CustomBox(sMsg, 1)

      udtSetting.FlareDepth = udtSetting.FinLength - 3

      cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString

    End If

  End Sub
  ''' <summary>
  ''' Eight-panel lower styles need the yoke strictly below the hip (yoke = hip + 1), while the Deep
  ''' Vee upper style only needs yoke at or below hip level (yoke = hip). The two checks run in
  ''' turn, so both can apply.
  ''' </summary>
  Friend Sub SetCollectionsComboHipDepth()

    Select Case udtStyleText.LStyle

      Case "Yoked Eight Panel", "Eight Panel"

        If udtSetting.LYokeDepth <= udtSetting.HipDepth Then

          udtSetting.LYokeDepth = udtSetting.HipDepth + 1

          cmbLYokeDepth.Text = CInt(udtSetting.LYokeDepth * udtGlobal.dUnits).ToString

        End If

      Case Else

    End Select

    Select Case udtStyleText.UStyle

      Case "Deep Vee"

        If udtSetting.LYokeDepth < udtSetting.HipDepth Then

          udtSetting.LYokeDepth = udtSetting.HipDepth

          cmbLYokeDepth.Text = CInt(udtSetting.LYokeDepth * udtGlobal.dUnits).ToString

        End If

      Case Else

    End Select

  End Sub
  ''' <summary>
  ''' Repeats the same two checks as SetCollectionsComboHipDepth, so changing either combo leaves
  ''' the same yoke-to-hip relation.
  ''' </summary>
  Friend Sub SetCollectionsComboLYokeDepth()

    Select Case udtStyleText.LStyle

      Case "Yoked Eight Panel", "Eight Panel"

        If udtSetting.LYokeDepth <= udtSetting.HipDepth Then

          udtSetting.LYokeDepth = udtSetting.HipDepth + 1

          cmbLYokeDepth.Text = CInt(udtSetting.LYokeDepth * udtGlobal.dUnits).ToString

        End If

      Case Else

    End Select
    Select Case udtStyleText.UStyle

      Case "Deep Vee"

        If udtSetting.LYokeDepth < udtSetting.HipDepth Then

          udtSetting.LYokeDepth = udtSetting.HipDepth

          cmbLYokeDepth.Text = CInt(udtSetting.LYokeDepth * udtGlobal.dUnits).ToString

        End If

      Case Else

    End Select

  End Sub
  Friend Sub SetCollectionsComboNeckPoint()

    ' The branch is chosen from the combo text, compared as a number, but the values come from
    ' udtSetting.NeckPoint. Front and back get opposite signs: 0.5 gives front -0.5 and back 0.5;
    ' -0.5 gives front 0.5 and back -0.5.
    If cmbNeckPoint.Text = 0 Then

      udtSetting.FNeckPoint = 0.0
      udtSetting.BNeckPoint = 0.0

    ElseIf cmbNeckPoint.Text > 0 Then

      udtSetting.FNeckPoint = -udtSetting.NeckPoint
      udtSetting.BNeckPoint = udtSetting.NeckPoint

    ElseIf cmbNeckPoint.Text < 0 Then

      udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
      udtSetting.BNeckPoint = -Math.Abs(udtSetting.NeckPoint)

    End If

  End Sub
  Friend Sub SetCollectionsComboNeckSplit()


    ' Same front/back sign split as the neck point, but the branch is chosen from the stored
    ' NeckSplit value.
    If udtSetting.NeckSplit = 0 Then

      udtSetting.FNeckSplit = 0.0
      udtSetting.BNeckSplit = 0.0

    ElseIf udtSetting.NeckSplit > 0 Then

      udtSetting.FNeckSplit = -udtSetting.NeckSplit
      udtSetting.BNeckSplit = udtSetting.NeckSplit

    ElseIf udtSetting.NeckSplit < 0 Then

      udtSetting.FNeckSplit = Math.Abs(udtSetting.NeckSplit)
      udtSetting.BNeckSplit = -Math.Abs(udtSetting.NeckSplit)

    End If

  End Sub
  Friend Sub SetCollectionsComboNeckWidth()

    '*** 05192019 ***

    If udtSetting.NeckWidth > udtMeas.ShLth / 2 - 0.25 Then

      udtStyle.BDarts = enuBDarts.NoDarts
      udtStyleText.BDarts = "No Darts"

    End If

  End Sub
#End Region

#Region "Pockets"

  Friend Sub SetCollectionsComboPocketSize()

    ' Indices 1 to 4 are pockets; each displayed value is divided by dUnits back to stored units.
    ' CDbl throws on text that is not numeric.
    udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
    udtSetting.PktHeight2 = CDbl(cmbPocketHeight(2).Text) / udtGlobal.dUnits
    udtSetting.PktHeight3 = CDbl(cmbPocketHeight(3).Text) / udtGlobal.dUnits
    udtSetting.PktHeight4 = CDbl(cmbPocketHeight(4).Text) / udtGlobal.dUnits

    udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
    udtSetting.PktWidth2 = CDbl(cmbPocketWidth(2).Text) / udtGlobal.dUnits
    udtSetting.PktWidth3 = CDbl(cmbPocketWidth(3).Text) / udtGlobal.dUnits
    udtSetting.PktWidth4 = CDbl(cmbPocketWidth(4).Text) / udtGlobal.dUnits

  End Sub
  Friend Sub SetCollectionsComboFlapSize()

    ' Indices 5 to 8 hold the flap sizes, converted the same way as the pockets.
    udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
    udtSetting.PktHeight6 = CDbl(cmbPocketHeight(6).Text) / udtGlobal.dUnits
    udtSetting.PktHeight7 = CDbl(cmbPocketHeight(7).Text) / udtGlobal.dUnits
    udtSetting.PktHeight8 = CDbl(cmbPocketHeight(8).Text) / udtGlobal.dUnits

    udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits
    udtSetting.PktWidth6 = CDbl(cmbPocketWidth(6).Text) / udtGlobal.dUnits
    udtSetting.PktWidth7 = CDbl(cmbPocketWidth(7).Text) / udtGlobal.dUnits
    udtSetting.PktWidth8 = CDbl(cmbPocketWidth(8).Text) / udtGlobal.dUnits

  End Sub
#End Region

#Region "Length"
  Friend Sub SetCollectionsComboSeamAllowance()

    'Revision History
    '   09/05/2017
    '   06/26/2018

    Select Case udtGlobal.iUnits

      Case enuUnits.Inches

        ' In inch mode the listed values are replaced by the fractions shown, e.g. 1.3 becomes
        ' 0.5. Matching is exact Double equality, so any other value, and every centimetre value,
        ' is kept unchanged.
        Select Case udtSetting.SeamAll

          Case 0.0 : udtSetting.SeamAll = 0.0
          Case 0.3 : udtSetting.SeamAll = 0.125
          Case 0.6 : udtSetting.SeamAll = 0.25
          Case 1.0 : udtSetting.SeamAll = 0.375
          Case 1.3 : udtSetting.SeamAll = 0.5
          Case 1.6 : udtSetting.SeamAll = 0.625
          Case 2.0 : udtSetting.SeamAll = 0.75
          Case 2.5 : udtSetting.SeamAll = 0.875
          Case 3.0 : udtSetting.SeamAll = 1.0

        End Select

      Case enuUnits.Centimeters

    End Select

    ' Pants never change hem controls here. For other garments, a positive seam allowance enables
    ' hem width, with sleeve hem width for type 16 only, and a zero hem width defaults to 2.0.
    If giGarmentType <> enuGarments.Pants Then

      If udtSetting.SeamAll > 0 Then

        cmbHemWidth.Enabled = True

        'MODIFIED 08/06/2017
        Select Case giGarmentType

          Case 16
            cmbSleeveHemWidth.Enabled = True

        End Select

        If udtSetting.HemWidth = 0 Then

          udtSetting.HemWidth = 2.0

        End If

      Else

        cmbHemWidth.Enabled = False

        'MODIFIED 08/06/2017
        Select Case giGarmentType

          Case 16
            cmbSleeveHemWidth.Enabled = False

          Case Else

        End Select

      End If

    End If

  End Sub
  Friend Sub SetCollectionsComboSleeveLength()

    ' Sleeves shorter than half of gdShWrist get a sewn-edge hem, longer ones a facing; e.g.
    ' gdShWrist 24 puts the split at 12.
    If udtSetting.SleeveLength < gdShWrist / 2 Then

      ChangeSleeveHem(enuHemStyle.SewnEdge)

    Else

      ChangeSleeveHem(enuHemStyle.Facing)

    End If

    ' Below 0.67 of gdShWrist (16.08 for 24), seam options 4 to 6 are disabled, and a sleeve
    ' already using one of them is reset to option 1, "Tapered".
    If udtSetting.SleeveLength < gdShWrist * 0.67 Then

      SleeveSeamBtns(4).Enabled = False
      SleeveSeamBtns(5).Enabled = False
      SleeveSeamBtns(6).Enabled = False

      Select Case udtStyle.SleeveSeam

        Case 4, 5, 6

          udtStyle.SleeveSeam = 1
          udtStyleText.SleeveSeam = "Tapered"
          SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

        Case Else

      End Select

    Else

      SleeveSeamBtns(6).Enabled = True
      SleeveSeamBtns(4).Enabled = True
      SleeveSeamBtns(5).Enabled = True

    End If

  End Sub
#End Region

#Region "Shoulder, Sleeve, and Armscye"
  Friend Sub SetCollectionsComboShoulderLength()

    Try

      '*** 07/26/2019 ***

      If udtSetting.ShoulderLength <> 0 Then

        lstBackDarts.Enabled = False

        udtStyle.BDarts = enuBDarts.NoDarts
        udtStyleText.BDarts = "No Darts"

      Else

        lstBackDarts.Enabled = True

      End If

      ' Above 3/8 the armhole becomes square. Sleeve styles outside the listed codes reset to none
      ' unless a style is loading. Front dart code 5 is cleared.
      If udtSetting.ShoulderLength > 3 / 8 Then

        udtStyle.ArmholeType = enuArmholeTypes.Square

        Select Case udtStyle.SleeveStyle

          Case 1, 2, 5, 6, 7, 9, 25, 26, 28, 37

          Case Else

            'NOTE: When the Get Block function is called this code will be skipped.
            'Use this opportunity to force the settings back only while running
            'this setup form.

            If Not gbLoadStyle Then

              udtStyle.SleeveStyle = 0
              udtStyleText.SleeveStyle = "No Sleeve"

            End If


        End Select

        Select Case udtStyle.FDarts

          Case 5
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
        End Select

      ElseIf udtSetting.ShoulderLength <= -1 / 4 Then

        Select Case udtStyle.SleeveStyle

          Case 8, 14, 18, 35, 43

          Case Else

            If Not gbLoadStyle Then

              udtStyle.SleeveStyle = 0
              udtStyleText.SleeveStyle = "No Sleeve"

              udtStyle.ArmholeType = enuArmholeTypes.Slanted

            End If

            Select Case udtStyle.FDarts

              Case 5
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"

            End Select

        End Select

      End If

      ' Syncs the list to whatever sleeve style text the branches above left.
      lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle


    Catch ex As Exception

      Dim sFunctionName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
      Call GeneralError(sFunctionName, ex)

    End Try

  End Sub
  Friend Sub SetCollectionsComboShoulderHeight()

    ' Clears the bicep drop and cap increment, then adds the shoulder height to each measured
    ' slope: FSlope 2 with height 0.5 gives 2.5.
    gdBicepArmDrop = 0.0
    gdCapIncrement = 0.0

    gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight

    gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

  End Sub
  Friend Sub SetCollectionsComboShoulderPoint()

    '*** 05192019 ***

    If udtSetting.ShoulderPoint = 0 Then

      udtSetting.FShoulderPoint = 0.0
      udtSetting.BShoulderPoint = 0.0

    ElseIf udtSetting.ShoulderPoint > 0 Then

      udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
      udtSetting.BShoulderPoint = udtSetting.ShoulderPoint

    ElseIf udtSetting.ShoulderPoint < 0 Then

      udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
      udtSetting.BShoulderPoint = udtSetting.ShoulderPoint

    End If

  End Sub

#End Region

End Module
