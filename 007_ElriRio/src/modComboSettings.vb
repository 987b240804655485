

''' <summary>
''' Keeps the style settings record and its combo boxes in step for the neck point, waist drops and
''' the front and back extensions. Each value is stored in udtSetting and shown multiplied by
''' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits. While gbLoadStyle is set, a disable
''' request restores the default value instead of zeroing it.
''' </summary>
Module modComboSettings

    Private sMsg As String = "'"

    Private iResponse As Integer = 0

    Friend Sub ResetNeckPoint(ByVal bEnabled As Boolean)
        ' A disabled neck point becomes zero and its combo is greyed out; the Else path restores
        ' the default but leaves the combo's Enabled state unchanged.
        If bEnabled = False And gbLoadStyle = False Then
            udtSetting.NeckPoint = 0
            cmbNeckPoint.Enabled = False
        Else
            udtSetting.NeckPoint = udtDefault.NeckPoint
        End If
        cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        ' Must come after the text update, because SetComboNeckPoint takes the sign from the combo
        ' text.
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

    Friend Sub EnableCfExtension(ByVal bEnabled As Boolean)
        cmbCfExtension.Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then
            cmbCfExtension.Text = "0"
            udtSetting.CfExtension = 0
        Else
            cmbCfExtension.Text = Math.Round(udtDefault.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            udtSetting.CfExtension = udtDefault.CfExtension
        End If
    End Sub

    ''' <summary>
    ''' Splits the neck point into opposite front and back offsets, with the sign from the combo
    ''' text and the size from udtSetting.NeckPoint: 0.5 gives front -0.5 and back 0.5, and -0.5
    ''' gives front 0.5 and back -0.5. Non-numeric text makes CDbl throw.
    ''' </summary>
    Friend Sub SetComboNeckPoint()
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

End Module
