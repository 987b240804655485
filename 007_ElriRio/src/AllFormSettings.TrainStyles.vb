Partial Module AllFormSettings

    ''' <summary>
    ''' Only garments with train buttons have them: where frmMain holds no train buttons this does
    ''' nothing.
    ''' </summary>
    Friend Sub EnableTrainStyles(ByVal bEnabled As Boolean)
        If TrainStyleBtns(0) Is Nothing Then Exit Sub

        TrainStyleBtns(0).Enabled = bEnabled
        TrainStyleBtns(1).Enabled = bEnabled
        TrainStyleBtns(2).Enabled = bEnabled

        If Not gbLoadStyle And bEnabled = False Then
            udtStyle.TrainStyle = 0
            udtStyleText.TrainStyle = "No Train"
            TrainStyleBtns(udtStyle.TrainStyle).Checked = True
        End If
    End Sub

End Module
