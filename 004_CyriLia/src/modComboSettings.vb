' Keeps the shared settings record, the form's combo boxes and the dependent style choices in step
' whenever one measurement setting changes. Settings are held in internal units; a combo shows a
' value multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits, and reading a combo
' divides by dUnits. Several handlers go further and change linked settings, style codes and
' button states such as wild cut, hem sweep, sleeve seam, sleeve style and back darts.
' SetComboNeckPoint and SetComboSsDrop read a combo's text, so that text must already hold a
' number when they run.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors

Module modComboSettings

    Private sMsg As String = Chr(39)
    Private iResponse As Integer = 0

    ' Suppress C1002: There are too many statements on this line
#Disable Warning IDE1007 ' There are too many statements on this line.
    ''' <summary>
    ''' With the option disabled and no style loading, the neck point is zeroed and its combo
    ''' disabled; otherwise the default is restored. For example, with dUnits 1 and RoundUnits 2, a
    ''' value of 0.625 shows as 0.62, because Math.Round rounds a midpoint to the even digit.
    ''' </summary>
    Friend Sub ResetNeckPoint(bEnabled As Boolean)
        If bEnabled = False And gbLoadStyle = False Then
            udtSetting.NeckPoint = 0
            cmbNeckPoint.Enabled = False
        Else
            udtSetting.NeckPoint = udtDefault.NeckPoint
        End If
        ' Must come before SetComboNeckPoint, which chooses its branch from this text rather than
        ' from the setting.
        cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        SetComboNeckPoint()
    End Sub
#Enable Warning IDE1007 ' There are too many statements on this line.

    ''' <summary>
    ''' Only a yoke deeper than the hip moves the hip, to one unit below the yoke: yoke 4 and hip 3
    ''' give hip 5, while equal depths are left alone.
    ''' </summary>
    Friend Sub SetComboPantsYokeDepth()
        If udtSetting.LYokeDepth > udtSetting.HipDepth Then
            udtSetting.HipDepth = udtSetting.LYokeDepth + 1
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        End If

        ' A stretch yoke sets all three waist drops to the yoke depth.
        If udtStyleText.LStyle = "Stretch Yoke" Then
            ResetWaistDropCombos(udtSetting.LYokeDepth, udtSetting.LYokeDepth, udtSetting.LYokeDepth)
        End If
    End Sub

    ''' <summary>
    ''' Arguments are in internal units; each one is stored and then shown converted and rounded in
    ''' its combo.
    ''' </summary>
    Friend Sub ResetWaistDropCombos(dCfDrop As Double, dCbDrop As Double, dSsDrop As Double)
        udtSetting.CfDrop = dCfDrop
        udtSetting.CbDrop = dCbDrop
        udtSetting.SsDrop = dSsDrop
        cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    End Sub

    ''' <summary>
    ''' A nonzero front extension sets the hem width to the seam allowance, and zero restores the
    ''' default hem width; SetComboCbExtension writes the same field, so whichever runs last
    ''' decides.
    ''' </summary>
    Friend Sub SetComboCfExtension()

        If udtSetting.CfExtension <> 0 Then
            udtSetting.HemWidth = udtSetting.SeamAll
        Else
            udtSetting.HemWidth = udtDefault.HemWidth
        End If

    End Sub

    Friend Sub SetComboCbExtension()

        If udtSetting.CbExtension <> 0 Then
            udtSetting.HemWidth = udtSetting.SeamAll
        Else
            udtSetting.HemWidth = udtDefault.HemWidth
        End If

    End Sub

    ''' <summary>
    ''' Acts only for garment type 6. For the three listed brief styles the back and side drops copy
    ''' the front drop. For "No Sideseam", wild cut is enabled while any drop is nonzero; when all
    ''' three are zero it is disabled and unchecked.
    ''' </summary>
    Friend Sub SetComboCfDrop()

        If giGarmentType = 6 Then
            Dim s As String = udtStyleText.LStyle

            Select Case s
                Case "Briefs", "Bikinis", "Hip Huggers"
                    udtSetting.CbDrop = udtSetting.CfDrop
                    udtSetting.SsDrop = udtSetting.CfDrop
                Case "No Sideseam"
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
                Case Else
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Same wild cut rule as the front drop, but no other drop is copied here.
    ''' </summary>
    Friend Sub SetComboCbDrop()

        If giGarmentType = 6 Then
            Dim s As String = udtStyleText.LStyle

            Select Case s
                Case "No Sideseam"
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
                Case Else
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Not limited to one garment type. "No Sideseam" only updates wild cut and exits before the
    ''' combo is read.
    ''' </summary>
    Friend Sub SetComboSsDrop()

        Select Case udtStyleText.LStyle
            Case "No Sideseam"
                If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                    chkWildCut.Enabled = False
                    chkWildCut.Checked = False
                Else
                    chkWildCut.Enabled = True
                End If
                Exit Sub
            Case Else
        End Select

        ' Waist code 1 makes the side drop set all three drops. Text "2" with dUnits 1 gives side,
        ' front and back drops of 2. CDbl raises an error on text that is not a number.
        Select Case udtStyle.LWaist

            Case 1 ' Regular waistline, adjust all drops
                udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
                cmbCfDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                cmbCbDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                udtSetting.CfDrop = udtSetting.SsDrop
                udtSetting.CbDrop = udtSetting.SsDrop

            Case Else
                udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits

        End Select

    End Sub

    ''' <summary>
    ''' Any positive flare selects sweep 2 ("Flared"); zero or a negative value selects 1
    ''' ("Straight"). The code then indexes the radio button array.
    ''' </summary>
    Friend Sub SetComboFlare()
        If udtSetting.HemFlare > 0 Then
            udtStyle.HemlineSweep = 2
            udtStyleText.HemlineSweep = "Flared"
        Else
            udtStyle.HemlineSweep = 1
            udtStyleText.HemlineSweep = "Straight"
        End If

        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
    End Sub

    Friend Sub SetComboNeckPoint()

        ' The branch follows the displayed text, but the values come from the setting. A value of
        ' 0.25 gives front -0.25 and back 0.25; -0.25 gives front 0.25 and back -0.25. A setting
        ' that rounds to 0 on display zeroes both points.
        Select Case CDbl(cmbNeckPoint.Text)

            Case 0
                udtSetting.FNeckPoint = 0
                udtSetting.BNeckPoint = 0
            Case Is > 0 'Moving point up
                udtSetting.FNeckPoint = -udtSetting.NeckPoint
                udtSetting.BNeckPoint = udtSetting.NeckPoint
            Case Is < 0 'Moving point down
                udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
                udtSetting.BNeckPoint = -Math.Abs(udtSetting.NeckPoint)
        End Select

    End Sub

    ' Suppress C1002: There are too many statements on this line
#Disable Warning IDE1007 ' There are too many statements on this line.
    ''' <summary>
    ''' The limit is half the shoulder length less 0.25: with ShLth 5 it is 2.25, so a neck width of
    ''' 2.5 disables back darts and resets any dart style to "No Darts" (button 0). Below the limit,
    ''' darts are re-enabled by style unless gbSetBackDarts is set.
    ''' </summary>
    Friend Sub SetComboNeckWidth()
        If udtSetting.NeckWidth > udtMeas.ShLth / 2 - 0.25 Then
            AllFormSettings.EnableBackDarts(False)
            If udtStyle.BDarts <> 0 Then
                udtStyle.BDarts = 0
                udtStyleText.BDarts = "No Darts"
                UBDartBtns(0).Checked = True
            End If
        Else
            If gbSetBackDarts = False Then
                EnableBackDartsByStyle()
            End If
        End If
    End Sub
#Enable Warning IDE1007 ' There are too many statements on this line.

    ''' <summary>
    ''' Combos 1 to 4 hold pocket sizes and combos 5 to 8 hold flap sizes (see SetComboFlapSize). An
    ''' empty or non-numeric combo makes CDbl raise an error.
    ''' </summary>
    Friend Sub SetComboPocketSize()
        udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
        udtSetting.PktHeight2 = CDbl(cmbPocketHeight(2).Text) / udtGlobal.dUnits
        udtSetting.PktHeight3 = CDbl(cmbPocketHeight(3).Text) / udtGlobal.dUnits
        udtSetting.PktHeight4 = CDbl(cmbPocketHeight(4).Text) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
        udtSetting.PktWidth2 = CDbl(cmbPocketWidth(2).Text) / udtGlobal.dUnits
        udtSetting.PktWidth3 = CDbl(cmbPocketWidth(3).Text) / udtGlobal.dUnits
        udtSetting.PktWidth4 = CDbl(cmbPocketWidth(4).Text) / udtGlobal.dUnits
    End Sub

    Friend Sub SetComboFlapSize()
        udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
        udtSetting.PktHeight6 = CDbl(cmbPocketHeight(6).Text) / udtGlobal.dUnits
        udtSetting.PktHeight7 = CDbl(cmbPocketHeight(7).Text) / udtGlobal.dUnits
        udtSetting.PktHeight8 = CDbl(cmbPocketHeight(8).Text) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits
        udtSetting.PktWidth6 = CDbl(cmbPocketWidth(6).Text) / udtGlobal.dUnits
        udtSetting.PktWidth7 = CDbl(cmbPocketWidth(7).Text) / udtGlobal.dUnits
        udtSetting.PktWidth8 = CDbl(cmbPocketWidth(8).Text) / udtGlobal.dUnits
    End Sub

    ''' <summary>
    ''' In units mode 1, each seam allowance in the case list becomes its paired value, for example
    ''' 1.3 becomes 0.5. A value not in the list, or one that differs in the last bit, is kept as it
    ''' is.
    ''' </summary>
    Friend Sub SetComboSeamAllowance()
        Select Case udtGlobal.iUnits
            Case 1
                Select Case udtSetting.SeamAll
                    Case 0
                        udtSetting.SeamAll = 0
                    Case 0.3
                        udtSetting.SeamAll = 0.125
                    Case 0.6
                        udtSetting.SeamAll = 0.25
                    Case 1
                        udtSetting.SeamAll = 0.375
                    Case 1.3
                        udtSetting.SeamAll = 0.5
                    Case 1.6
                        udtSetting.SeamAll = 0.625
                    Case 2
                        udtSetting.SeamAll = 0.75
                    Case 2.5
                        udtSetting.SeamAll = 0.875
                    Case 3
                        udtSetting.SeamAll = 1
                End Select
            Case Else
        End Select
        ' Garment type 1 skips this block. Only type 11 reacts: a positive seam allowance enables
        ' both hem combos and gives a zero hem width the value 2, while no seam allowance disables
        ' them.
        If giGarmentType <> 1 Then
            If udtSetting.SeamAll > 0 Then
                Select Case giGarmentType
                    Case 11 ' Sleepwear only
                        cmbHemWidth.Enabled = True
                        cmbSleeveHemWidth.Enabled = True
                        If udtSetting.HemWidth = 0 Then
                            udtSetting.HemWidth = 2 'Default
                        End If
                End Select
            Else
                Select Case giGarmentType
                    Case 11 ' Sleepwear only
                        cmbHemWidth.Enabled = False
                        cmbSleeveHemWidth.Enabled = False
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' With gdShWrist 24, a sleeve under 12 uses sleeve hem 2 and longer ones use 1. Under 16.08
    ''' (67%) the flared, bell and leg-o-mutton seams are disabled, and a sleeve already using one
    ''' falls back to Tapered.
    ''' </summary>
    Friend Sub SetComboSleeveLength()

        If udtSetting.SleeveLength < gdShWrist / 2 Then
            ChangeSleeveHem(2)
        Else
            ChangeSleeveHem(1)
        End If

        If udtSetting.SleeveLength < (gdShWrist * 0.67) Then
            SleeveSeamBtns(4).Enabled = False 'Flared
            SleeveSeamBtns(5).Enabled = False 'Bell
            SleeveSeamBtns(6).Enabled = False 'Leg-o-mutton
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

    ''' <summary>
    ''' Garment types 1, 10 and 12 always take armhole 1. Otherwise a shoulder longer than 0.375
    ''' gives an off-shoulder armhole, and a sleeve style not in the kept list becomes "No Sleeve".
    ''' A shoulder of -0.25 or less gives a halter, which always clears the sleeve; anything between
    ''' gives armhole 1.
    ''' </summary>
    Friend Sub SetComboShoulderLength()

        Try
            Select Case giGarmentType

                Case 1, 10, 12 ' Skirt, Pants, Slack
                    udtStyle.ArmholeType = 1
                Case Else

                    If udtSetting.ShoulderLength > 0.375 Then
                        udtStyle.ArmholeType = 2 'Off-shoulder

                        Select Case udtStyle.SleeveStyle
                            Case 2, 5, 6, 7, 9, 11, 12, 13, 21, 22, 24, 25, 26, 27, 28, 30, 31, 35, 39, 100

                            Case Else
                                udtStyle.SleeveStyle = 0
                                udtStyleText.SleeveStyle = "No Sleeve"
                                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        End Select

                    ElseIf udtSetting.ShoulderLength <= -0.25 Then
                        udtStyle.ArmholeType = 4 'Halter
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    Else
                        udtStyle.ArmholeType = 1
                    End If
            End Select
        Catch ex As Exception
            ' Errors go to GeneralError with this method's name and are not rethrown.
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both slopes are rebuilt from the measured slope plus the height offset, so repeated calls do
    ''' not stack. The bicep drop and cap increment are cleared for later code to recompute.
    ''' </summary>
    Friend Sub SetComboShoulderHeight()

        gdBicepArmDrop = 0
        gdCapIncrement = 0
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

    End Sub

    ''' <summary>
    ''' Same split as the neck point, but read from the setting: 0.5 gives front -0.5 and back 0.5,
    ''' while -0.5 gives front 0.5 and back -0.5.
    ''' </summary>
    Friend Sub SetComboShoulderPoint()

        ' Suppress C1002: There are too many statements on this line
#Disable Warning IDE1007 ' There are too many statements on this line.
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
#Enable Warning IDE1007 ' There are too many statements on this line.

    End Sub

End Module
