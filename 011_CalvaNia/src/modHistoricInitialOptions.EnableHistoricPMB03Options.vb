' Sets the defaults for historic garment styles. The numeric codes go in udtStyle, the matching
' labels in udtStyleText, the measurements in udtSetting, and the form controls are updated to
' match. The style label in udtStyleText.UStyle picks the case. A first Select Case sets closures,
' sleeves, cuffs and fitted-shape values. Two later Select Case blocks then enable the waist-depth
' combos for chosen corsets, so they run after the shape values are fixed. Any exception is passed
' to GeneralError with the method name rather than leaving the sub.
Partial Module modHistoricInitialOptions
    'Enable and Disable Options for PMB_03
    Friend Sub EnableHistoricPMB03OptionsByStyle()
        '---------------------------------------------
        'Enable and Disable Options for PMB_03
        'Historic Garments
        tbSloper.Enabled = True
        Try

            ' This is an exact match on the style label. A name not listed here leaves every
            ' setting in this block unchanged.
            Select Case udtStyleText.UStyle
                ' Each option is written twice, once as a numeric code and once as its text label,
                ' so the two stay in step. Of the sleeve controls, only the cuff list is updated
                ' here.
                Case "Classic Chemise"
                    '---------------------------------------------------
                    'Chemises
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Straight"

                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                    'Fix the Cuffs
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band"
                    ' The cuff list is selected by its label text, not by the numeric code, so the
                    ' label must match a list entry exactly.
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    'Fix the Cuff Points
                    udtStyle.SleeveHemShape = 3
                    udtStyleText.SleeveHemShape = "Gathered"
                Case "Yoked Chemise"
                    'Fix the Cuffs
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    'Fix the Cuff Points
                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                Case "Raglan Chemise"
                    'Fix the Cuff Points
                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                    'Fix the Cuffs
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                ' The three partlet cases apply the same front closure. The literal index 18 picks
                ' the same button that udtStyle.UClosure would give, since both are 18.
                Case "Partlet"
                    udtStyle.UClosure = 18
                    UClosureBtns(18).Checked = True
                    udtStyleText.UClosure = "Front Hooks"
                Case "Sleeveless Partlet"
                    udtStyle.UClosure = 18
                    UClosureBtns(18).Checked = True
                    udtStyleText.UClosure = "Front Hooks"
                Case "Gathered Partlet"
                    udtStyle.UClosure = 18
                    UClosureBtns(18).Checked = True
                    udtStyleText.UClosure = "Front Hooks"
                Case "Bliaut Corset"
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    ' The button arrays are indexed by the same numeric code stored in udtStyle,
                    ' so the code is also the position of the radio button to check.
                    BClosureBtns(udtStyle.BClosure).Checked = True
                Case "Renaissance Stay"
                    udtStyle.CorsetTabs = 1
                    udtStyleText.CorsetTabs = "Sewn On"
                    CorsetTabBtns(udtStyle.CorsetTabs).Checked = True
                Case "Waist Cincher"
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                Case "Crinoline"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                Case "Petticoat"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                Case "Dirndl"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                Case "Combination"
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Buttons"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    BClosureBtns(0).Checked = True
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    udtStyle.SleeveStyle = 7
                    udtStyleText.SleeveStyle = "Cap"
                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                ' These corsets do not use a lowered shape, so each shape value is handled three
                ' ways: its combo is disabled so the user cannot change it, the combo shows "0",
                ' and the stored setting becomes 0. The display and the stored value therefore
                ' agree.
                Case "16th Early Corset 1", "16th Early Corset 2", "16th Late Corset", "17th Corset 1", "17th Corset 2"
                    'Historic Fitted Garments
                    'These do not lower, so Deal with the Shape
                    udtStyle.ArmholeType = 0
                    EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                    '16th Corset appears to have a Waist Depth at CF
                    If udtStyleText.UStyle = "16th Late Corset" Then
                        ' The depth is stored as 5 and shown scaled by udtGlobal.dUnits. With a
                        ' dUnits of 2 the combo shows "10". With a dUnits of 0.5, CInt rounds 2.5
                        ' to the even value, so it shows "2".
                        udtSetting.CfWaistDepth = 5
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                    End If
                ' This case also zeroes and locks the side arm point and the side waist point,
                ' which the earlier corset case leaves alone.
                Case "18th Corset"
                    udtStyle.ArmholeType = 0
                    EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
            End Select

            'Deal with the Waist Depth
            Select Case udtStyleText.UStyle
                ' "17th Corset 2" is zeroed with the group above but is not listed here, so its CF
                ' waist-depth combo keeps whatever enabled state it already had.
                Case "16th Early Corset 1", "16th Early Corset 2", "16th Late Corset", "17th Corset 1"
                    cmbCfWaistDepth.Enabled = True
            End Select
            'Fix the 18th Century as well
            Select Case udtStyleText.UStyle
                ' Only the 18th-century corset enables both the CF and the CB waist-depth combos.
                Case "18th Corset"
                    cmbCfWaistDepth.Enabled = True
                    cmbCbWaistDepth.Enabled = True
            End Select
            'End of Options for PMB_03

        Catch ex As Exception
            ' The running method's name is found by reflection and passed to GeneralError, so the
            ' report names where the failure happened.
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
