' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modComboSettings

    Private sMsg As String = "'"
    Private iResponse As Integer = 0

    Friend Sub SetComboShawlNotchTypeSettings()
        Select Case udtStyle.NotchShape
            Case 1
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
            Case 2
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
            Case 3
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
        End Select
    End Sub

    Friend Sub SetComboShawlCollarSettings()
        ' Types 2 and 3 enable width and depth, but only type 3 enables the notch shape buttons.
        ' Types 1 and 4 disable everything. Any other value leaves the controls as they are.
        Select Case udtStyle.ShawlType
            Case 1
                CollarShawlNotchBtns(1).Enabled = False
                CollarShawlNotchBtns(2).Enabled = False
                CollarShawlNotchBtns(3).Enabled = False
                cmbNotchWidth.Enabled = False
                cmbNotchDepth.Enabled = False
            Case 2
                CollarShawlNotchBtns(1).Enabled = False
                CollarShawlNotchBtns(2).Enabled = False
                CollarShawlNotchBtns(3).Enabled = False
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
                ChangeNotchDepth()
            Case 3
                CollarShawlNotchBtns(1).Enabled = True
                CollarShawlNotchBtns(2).Enabled = True
                CollarShawlNotchBtns(3).Enabled = True
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
                ChangeNotchDepth()
            Case 4
                CollarShawlNotchBtns(1).Enabled = False
                CollarShawlNotchBtns(2).Enabled = False
                CollarShawlNotchBtns(3).Enabled = False
                cmbNotchWidth.Enabled = False
                cmbNotchDepth.Enabled = False
        End Select
    End Sub

    Friend Sub SetComboCbDrop()
        'on CB change
        If giGarmentType = 6 Then
            Select Case udtStyleText.LStyle
                Case "No Sideseam"
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
            End Select
        End If
    End Sub

    Friend Sub SetComboCfDrop()
        'on CF change
        Select Case udtStyle.LWaist
            ' With LWaist 11, all three drops follow the centre-front drop.
            Case 11
                udtSetting.CbDrop = udtSetting.CfDrop
                udtSetting.SsDrop = udtSetting.CfDrop
                ' The source is combo text already in display units, so it is only rounded, not
                ' multiplied by dUnits. Non-numeric text makes CDbl throw.
                cmbCbDrop.Text = Math.Round(CDbl(cmbCfDrop.Text), udtGlobal.RoundUnits).ToString
                cmbSsDrop.Text = Math.Round(CDbl(cmbCfDrop.Text), udtGlobal.RoundUnits).ToString
        End Select

        If giGarmentType = 6 Then
            Select Case udtStyleText.LStyle
                Case "No Sideseam"
                    ' Wild cut is offered only when at least one drop is nonzero. With all three
                    ' at zero it is also unchecked.
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Mirrors SetComboCfExtension for the back. It shares HemWidth, so the last call wins.
    ''' </summary>
    Friend Sub SetComboCbExtension()
        If udtSetting.CbExtension <> 0 Then
            udtSetting.HemWidth = udtSetting.SeamAll
            If udtSetting.CbExtension < 0 Then
                udtSetting.LBDartLength = udtDefault.LBDartLength
                If udtSetting.FinLength - Math.Abs(udtSetting.CbExtension) < udtSetting.LBDartLength Then udtSetting.LBDartLength = udtSetting.FinLength - Math.Abs(udtSetting.CbExtension) - 0.25
            Else
                udtSetting.LBDartLength = udtDefault.LBDartLength
            End If
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        Else
            udtSetting.HemWidth = udtDefault.HemWidth
        End If
        If giGarmentType = 4 Then
            If udtSetting.CbExtension <> 0.0# Then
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

    Friend Sub SetComboCfExtension()
        If udtSetting.CfExtension <> 0 Then
            udtSetting.HemWidth = udtSetting.SeamAll
            If udtSetting.CfExtension < 0 Then
                udtSetting.LFDartLength = udtDefault.LFDartLength
                ' A negative extension shortens the piece, so the dart must end 0.25 short of the
                ' remaining length. With FinLength 20, extension -3 and a default of 18, the
                ' result is 20 - 3 - 0.25 = 16.75.
                If udtSetting.FinLength - Math.Abs(udtSetting.CfExtension) < udtSetting.LFDartLength Then udtSetting.LFDartLength = udtSetting.FinLength - Math.Abs(udtSetting.CfExtension) - 0.25
            Else
                udtSetting.LFDartLength = udtDefault.LFDartLength
            End If
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        Else
            udtSetting.HemWidth = udtDefault.HemWidth
        End If
        ' For garment type 4, any extension forces lining option 1 and disables option 2. Lining
        ' must be set before LiningBtns is indexed by it.
        If giGarmentType = 4 Then
            If udtSetting.CfExtension <> 0.0# Then
                LiningBtns(1).Enabled = True
                LiningBtns(2).Enabled = False
                udtStyle.Lining = 1
                udtStyleText.Lining = "Facings Only"
                LiningBtns(udtStyle.Lining).Checked = True
            Else
                ' Clearing the extension re-enables option 2 but leaves the current choice as it
                ' is.
                LiningBtns(2).Enabled = True
            End If
        End If
    End Sub

    Friend Sub SetComboFlapSize()
        udtSetting.PktHeight5 = cmbPocketHeight(5).Text / udtGlobal.dUnits
        udtSetting.PktHeight6 = cmbPocketHeight(6).Text / udtGlobal.dUnits
        udtSetting.PktHeight7 = cmbPocketHeight(7).Text / udtGlobal.dUnits
        udtSetting.PktHeight8 = cmbPocketHeight(8).Text / udtGlobal.dUnits
        udtSetting.PktWidth5 = cmbPocketWidth(5).Text / udtGlobal.dUnits
        udtSetting.PktWidth6 = cmbPocketWidth(6).Text / udtGlobal.dUnits
        udtSetting.PktWidth7 = cmbPocketWidth(7).Text / udtGlobal.dUnits
        udtSetting.PktWidth8 = cmbPocketWidth(8).Text / udtGlobal.dUnits
    End Sub

    Friend Sub SetComboFlare()
        If udtSetting.HemFlare > 0 Then
            ' HemSweepBtns is indexed by HemlineSweep, so the style must be set before Checked.
            udtStyle.HemlineSweep = 2
            udtStyleText.HemlineSweep = "Flared"
            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            cmbFlareDepth.Enabled = True
            ' Flare depth stays at least 3 above the finished length. A length of 24 caps it at
            ' 21.
            If udtSetting.FlareDepth > udtSetting.FinLength - 3 Then
                udtSetting.FlareDepth = udtSetting.FinLength - 3
                ' CInt rounds to a whole display unit, with halves going to even.
                cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
            End If
        Else
            cmbFlareDepth.Enabled = False
            udtStyle.HemlineSweep = 1
            udtStyleText.HemlineSweep = "Straight"
            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
        End If
    End Sub

    Friend Sub SetComboNeckPoint()
        ' A positive neck point moves the front by -N and the back by +N; a negative one does the
        ' reverse. The sign comes from the text but the amount from udtSetting.NeckPoint, so both
        ' must agree.
        If CDbl(cmbNeckPoint.Text) = 0 Then
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf CDbl(cmbNeckPoint.Text) > 0 Then
            udtSetting.FNeckPoint = -udtSetting.NeckPoint
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        ElseIf CDbl(cmbNeckPoint.Text) < 0 Then
            udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = -Math.Abs(udtSetting.NeckPoint)
        End If
    End Sub

    ''' <summary>
    ''' Same split as the neck point. A split of 0.5 gives front -0.5 and back 0.5.
    ''' </summary>
    Friend Sub SetComboNeckSplit()
        If udtSetting.NeckSplit = 0 Then
            udtSetting.FNeckSplit = 0
            udtSetting.BNeckSplit = 0
        ElseIf udtSetting.NeckSplit > 0 Then
            udtSetting.FNeckSplit = -udtSetting.NeckSplit
            udtSetting.BNeckSplit = udtSetting.NeckSplit
        ElseIf udtSetting.NeckSplit < 0 Then
            udtSetting.FNeckSplit = Math.Abs(udtSetting.NeckSplit)
            udtSetting.BNeckSplit = -Math.Abs(udtSetting.NeckSplit)
        End If
    End Sub

    Friend Sub SetComboNeckWidth()
        ' Past half the shoulder length minus 0.25, back darts are turned off and reset to none. A
        ' shoulder length of 15 gives a limit of 7.25.
        If udtSetting.NeckWidth > udtMeas.ShLth / 2 - 0.25 Then
            EnableBackDarts(False)
            If udtStyle.BDarts <> 0 Then
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                UBDartBtns(0).Checked = True
            End If
        Else
            ' While gbSetBackDarts is set, the style's dart options are not restored.
            If gbSetBackDarts = False Then
                EnableBackDartsByStyle()
            End If
        End If
    End Sub

    Friend Sub SetComboPantsYokeDepth()
        If udtSetting.LYokeDepth > udtSetting.HipDepth Then
            ' Keeps the hip line below the yoke. A yoke depth of 4 raises the hip depth to 5, and
            ' the combo shows it in display units.
            udtSetting.HipDepth = udtSetting.LYokeDepth + 1
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        End If
        ' For a Stretch Yoke, all three waist drops follow the yoke depth unless LWaist is 9.
        If udtStyleText.LStyle = "Stretch Yoke" And udtStyle.LWaist <> 9 Then
            ResetWaistDropCombos(udtSetting.LYokeDepth, udtSetting.LYokeDepth, udtSetting.LYokeDepth)
        End If
    End Sub

    Friend Sub SetComboPocketSize()
        ' Indices 1 to 4 are pockets and 5 to 8 are flaps. Empty or non-numeric text fails the
        ' conversion.
        udtSetting.PktHeight1 = cmbPocketHeight(1).Text / udtGlobal.dUnits
        udtSetting.PktHeight2 = cmbPocketHeight(2).Text / udtGlobal.dUnits
        udtSetting.PktHeight3 = cmbPocketHeight(3).Text / udtGlobal.dUnits
        udtSetting.PktHeight4 = cmbPocketHeight(4).Text / udtGlobal.dUnits
        udtSetting.PktWidth1 = cmbPocketWidth(1).Text / udtGlobal.dUnits
        udtSetting.PktWidth2 = cmbPocketWidth(2).Text / udtGlobal.dUnits
        udtSetting.PktWidth3 = cmbPocketWidth(3).Text / udtGlobal.dUnits
        udtSetting.PktWidth4 = cmbPocketWidth(4).Text / udtGlobal.dUnits
    End Sub

    Friend Sub SetComboSeamAllowance()
        ' Only iUnits 1 maps the listed values to the fixed table. Values not in the list pass
        ' through unchanged. The Double comparisons are exact, so only the listed values
        ' themselves match.
        Select Case udtGlobal.iUnits
            Case 1
                Select Case udtSetting.SeamAll
                    Case Is = 0
                        udtSetting.SeamAll = 0.0#
                    Case Is = 0.3
                        udtSetting.SeamAll = 0.125
                    Case Is = 0.6
                        udtSetting.SeamAll = 0.25
                    Case Is = 1
                        udtSetting.SeamAll = 0.375
                    Case Is = 1.3
                        udtSetting.SeamAll = 0.5
                    Case Is = 1.6
                        udtSetting.SeamAll = 0.625
                    Case Is = 2
                        udtSetting.SeamAll = 0.75
                    Case Is = 2.5
                        udtSetting.SeamAll = 0.875
                    Case Is = 3
                        udtSetting.SeamAll = 1
                End Select
        End Select
        ' The fit garments, accessories and swimwear screens have no hem width list.
        If giGarmentType <> 1 And giGarmentType <> 9 And giGarmentType <> 12 Then
            If udtSetting.SeamAll > 0.0# Then
                cmbHemWidth.Enabled = True
                Select Case giGarmentType
                    Case 2, 3, 4, 5, 7
                        cmbSleeveHemWidth.Enabled = True
                End Select
                ' Turning seam allowance on with no hem gives a default hem width of 2.
                If udtSetting.HemWidth = 0# Then
                    udtSetting.HemWidth = 2
                End If
            Else
                cmbHemWidth.Enabled = False
                Select Case giGarmentType
                    Case 2, 3, 4, 5, 7
                        cmbSleeveHemWidth.Enabled = False
                End Select
            End If
        End If
    End Sub

    Friend Sub SetComboShoulderHeight()
        ' A shoulder height change clears the bicep drop and cap increment. Both slopes become the
        ' measured slope plus the setting.
        gdBicepArmDrop = 0.0#
        gdCapIncrement = 0.0#
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
    End Sub

    Friend Sub SetComboShoulderLength()
        Try
            ' Any shoulder length change disables back dart options 1 to 4 and resets the current
            ' one.
            ' The children's screens hold fewer back dart buttons than four; a slot a screen does
            ' not fill stays Nothing and is passed over.
            For i As Integer = 1 To 4
                If UBDartBtns(i) IsNot Nothing Then UBDartBtns(i).Enabled = (udtSetting.ShoulderLength = 0.0#)
            Next
            If udtSetting.ShoulderLength <> 0.0# Then ResetBackDartOption()
            Select Case giGarmentType
                ' Garment type 1 always keeps armhole type 1, whatever the shoulder length is.
                Case 1
                    udtStyle.ArmholeType = 1
                Case Else
                    ' Above 0.375, only the listed sleeve styles are kept; any other becomes No
                    ' Sleeve. Front dart 5 is withdrawn and reset if it was chosen. The sleeves kept
                    ' here and below are the ones SetShoulderLength keeps.
                    If udtSetting.ShoulderLength > 0.375 Then
                        udtStyle.ArmholeType = 2
                        Select Case udtStyle.SleeveStyle
                            Case 1, 2, 5, 6, 7, 9, 11, 12, 13, 17, 21, 22, 24, 25, 26, 27, 28, 42, 43, 45
                            Case Else
                                udtStyle.SleeveStyle = 0
                                udtStyleText.SleeveStyle = "No Sleeve"
                                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        End Select
                        If UFDartBtns(5) IsNot Nothing Then UFDartBtns(5).Enabled = False
                        If udtStyle.FDarts = 5 Then ResetFrontDartOption()
                    ElseIf udtSetting.ShoulderLength <= -0.25 Then
                        ' The sleeves that set this shoulder themselves (Puff, Juliet, Leg O Mutton,
                        ' Puffed Cap) keep the set-in armhole.
                        Select Case udtStyle.SleeveStyle
                            Case 8, 14, 18, 34, 44
                                udtStyle.ArmholeType = 1
                            Case Else
                                udtStyle.SleeveStyle = 0
                                udtStyleText.SleeveStyle = "No Sleeve"
                                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                                udtStyle.ArmholeType = 4
                        End Select
                        If UFDartBtns(5) IsNot Nothing Then UFDartBtns(5).Enabled = True
                    Else
                        udtStyle.ArmholeType = 1
                        If UFDartBtns(5) IsNot Nothing Then UFDartBtns(5).Enabled = True
                    End If
            End Select
        Catch ex As Exception
            ' Errors are reported under this method's name and not rethrown, so control settings
            ' may be left half-applied.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same sign split as the neck point. -0.25 gives front 0.25 and back -0.25.
    ''' </summary>
    Friend Sub SetComboShoulderPoint()
        If udtSetting.ShoulderPoint = 0 Then
            udtSetting.FShoulderPoint = 0.0#
            udtSetting.BShoulderPoint = 0.0#
        ElseIf udtSetting.ShoulderPoint > 0 Then
            udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        ElseIf udtSetting.ShoulderPoint < 0 Then
            udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        End If
    End Sub

    Friend Sub SetComboSleeveLength()
        ' With gdShWrist 24, sleeves under 12 get hem option 2. Under 16.08 (0.67 × 24), seam
        ' styles 4 to 6 are disabled and fall back to Tapered.
        If udtSetting.SleeveLength < gdShWrist / 2 Then
            ChangeSleeveHem(2)
        Else
            ChangeSleeveHem(1)
        End If
        If udtSetting.SleeveLength < 0.67 * (gdShWrist) Then
            SleeveSeamBtns(4).Enabled = False
            SleeveSeamBtns(5).Enabled = False
            SleeveSeamBtns(6).Enabled = False
            Select Case udtStyle.SleeveSeam
                Case 4, 5, 6
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End Select
        Else
            SleeveSeamBtns(6).Enabled = True
            SleeveSeamBtns(4).Enabled = True
            SleeveSeamBtns(5).Enabled = True
        End If
    End Sub

    Friend Sub SetComboSsDrop()
        'on SS change
        If giGarmentType = 6 Then
            Select Case udtStyleText.LStyle
                ' Empty on purpose, so these styles skip the Case Else linking below.
                Case "Classic Jeans", "Pull On"
                Case "No Sideseam"
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
                Case Else
                    Select Case udtStyle.LWaist
                        ' With LWaist 3, the front and back drops follow the side-seam drop.
                        Case 3
                            udtSetting.CfDrop = udtSetting.SsDrop
                            udtSetting.CbDrop = udtSetting.SsDrop
                            cmbCfDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbCbDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End Select
            End Select
        End If
    End Sub

    Friend Sub EnableCfExtension(ByVal bEnabled As Boolean)
        cmbCfExtension.Enabled = bEnabled
        ' Enabled is set first. While loading, or when enabled, the default extension replaces the
        ' stored value; only a disable outside loading zeroes it.
        If bEnabled = False And gbLoadStyle = False Then
            cmbCfExtension.Text = "0"
            udtSetting.CfExtension = 0
        Else
            cmbCfExtension.Text = Math.Round(udtDefault.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            udtSetting.CfExtension = udtDefault.CfExtension
        End If
    End Sub

    Friend Sub EnableCbExtension(ByVal bEnabled As Boolean)
        cmbCbExtension.Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then
            cmbCbExtension.Text = "0"
            udtSetting.CbExtension = 0
        Else
            cmbCbExtension.Text = Math.Round(udtDefault.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            udtSetting.CbExtension = udtDefault.CbExtension
        End If
    End Sub

    Friend Sub ResetNeckPoint(ByVal bEnabled As Boolean)
        ' While a style is loading, disabling does not zero the value; it takes the default. The
        ' Else path leaves cmbNeckPoint.Enabled unchanged.
        If bEnabled = False And gbLoadStyle = False Then
            udtSetting.NeckPoint = 0
            cmbNeckPoint.Enabled = False
        Else
            udtSetting.NeckPoint = udtDefault.NeckPoint
        End If
        cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        ' SetComboNeckPoint takes its sign from cmbNeckPoint.Text, so the text must be written
        ' first.
        SetComboNeckPoint()
    End Sub

    Friend Sub ResetWaistDropCombos(ByVal dCfDrop As Double, ByVal dCbDrop As Double, ByVal dSsDrop As Double)
        udtSetting.CfDrop = dCfDrop
        udtSetting.CbDrop = dCbDrop
        udtSetting.SsDrop = dSsDrop
        cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    End Sub

End Module
