''' <summary>
''' Ease Chart: the chest, waist and hip ease that the fit defaults give each garment type the
''' program drafts (giEaseChartGarments), loaded as the Defaults screen loads them and shown in its
''' units.
''' </summary>
Public Class frmEase

    Private Sub frmEase_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        lvwEase.Items.Clear()
        ' Loading a garment's defaults sets the working garment and settings; the screen's own are
        ' put back after.
        Dim iGarmentType As Integer = giGarmentType
        Dim udtKeepDefault = udtDefault
        Dim udtKeepSetting = udtSetting
        Dim udtKeepStyle = udtStyle
        For Each iType As Integer In giEaseChartGarments
            ' Each garment starts from blank defaults, so no garment's ease carries into the next.
            giGarmentType = iType
            udtDefault = New Defaults
            LoadFitDefaultsRecord(iType)
            lvwEase.Items.Add(GetGarmentType(iType)).SubItems.AddRange({CStr(udtDefault.ChestEase * udtGlobal.dUnits), CStr(udtDefault.WaistEase * udtGlobal.dUnits), CStr(udtDefault.HipEase * udtGlobal.dUnits)})
        Next
        ' The screen's garment loaded once more, so the fitting overlay's defaults are its own again.
        giGarmentType = iGarmentType
        udtDefault = udtKeepDefault
        LoadFitDefaultsRecord(iGarmentType)
        udtDefault = udtKeepDefault
        udtSetting = udtKeepSetting
        udtStyle = udtKeepStyle
    End Sub

End Class
