''' <summary>
''' Converts the seam value chosen in cmbSeams into udtSetting.SeamAll, mapping nine listed values
''' onto steps of 0.125 from 0 to 1.
''' </summary>
Module modCodeChanges
    Private Sub ChangesToCode()
        ' CDbl throws on non-numeric text, and an unlisted value such as 0.5 matches no case, so
        ' SeamAll keeps its old value. For example, "1.6" sets 0.625.
        Select Case CDbl(cmbSeams.Text)
            Case 0
                udtSetting.SeamAll = 0.0#
            Case 0.3
                udtSetting.SeamAll = 0.125
            Case 0.6
                udtSetting.SeamAll = 0.25
            Case 1.0
                udtSetting.SeamAll = 0.375
            Case 1.3
                udtSetting.SeamAll = 0.5
            Case 1.6
                udtSetting.SeamAll = 0.625
            Case 2.0
                udtSetting.SeamAll = 0.75
            Case 2.5
                udtSetting.SeamAll = 0.875
            Case 3.0
                udtSetting.SeamAll = 1.0
        End Select

    End Sub

End Module
