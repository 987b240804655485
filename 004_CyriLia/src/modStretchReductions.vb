Option Strict Off
Option Explicit On

''' <summary>
''' Stretch reduction factors: the garment stretch (cmbStretch), the panty stretch and the five bra
''' stretches each set the factor the drafts multiply their circumferences by.
''' </summary>
Module modStretchReductions

    ''' <summary>
    ''' StretchType 0 or 1 loads ease into the boxes. Exactly 2 leaves ease untouched. Above 2, ease
    ''' is zeroed only when udtDefault.ZeroEase is set. StretchReduction is then set for every type.
    ''' </summary>
    Friend Sub GetStretchReduction()

        Try
            'We only load the textboxes with the default ease values if the
            'stretch type is "0" and our chart is generated from measurements.
            'In this case, UseDefaultEase will be 1 (yes) or 0 (no)
            '1 means type 2 - we set everything to zero

            If udtSetting.StretchType < 2 Then
                'Occurs when UseDefaultEase = 1
                If gbLoadStyle = False Then
                    ' Defaults overwrite the current ease only when a style is not being loaded,
                    ' so ease loaded with a style survives.
                    udtSetting.ChestEase = udtDefault.ChestEase
                    udtSetting.WaistEase = udtDefault.WaistEase
                    udtSetting.HipEase = udtDefault.HipEase
                End If

                'Write the ease to the appropriate text boxes
                Select Case giGarmentType
                    ' Chest ease is shown only for garment types 2 to 5. The chest value in
                    ' udtSetting is still replaced from the defaults above for all types.
                    Case 2, 3, 4, 5
                        If udtSetting.ChestEase = 0 Then
                            If cmbChestEase IsNot Nothing Then cmbChestEase.Text = "0"
                        Else
                            ' Ease is kept in stored units and multiplied by dUnits for display,
                            ' the same way as the measurements. Each box is checked for Nothing
                            ' because it may not exist on the current form.
                            If cmbChestEase IsNot Nothing Then cmbChestEase.Text = Math.Round(CDbl(udtSetting.ChestEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        End If
                End Select

                If udtSetting.WaistEase = 0 Then
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = "0"
                Else
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = Math.Round(CDbl(udtSetting.WaistEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                End If

                If udtSetting.HipEase = 0 Then
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = "0"
                Else
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = Math.Round(CDbl(udtSetting.HipEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                End If

            ElseIf udtSetting.StretchType > 2 Then

                If udtDefault.ZeroEase = True Then
                    If cmbChestEase IsNot Nothing Then cmbChestEase.Text = "0"
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = "0"
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = "0"
                    udtSetting.ChestEase = 0
                    udtSetting.WaistEase = 0
                    udtSetting.HipEase = 0

                End If

            End If

            'Since zero ease is now a type of stretch, we need to adjust the stretch factor to
            'match the type.  That is what this code does.

            udtSetting.StretchReduction = StretchReductionOf(udtSetting.StretchType)
            ' Four-way stretch fabric gives as much lengthwise as across, so the lengths drafted
            ' with this factor (crotch depth) shrink by the same amount.
            udtSetting.FourWayStretchReduction = udtSetting.StretchReduction


        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The reduction factor of a stretch type (the index of the stretch lists): 1 is no
    ''' reduction, as GetStretchReduction has always set it.
    ''' </summary>
    Friend Function StretchReductionOf(ByVal iStretchType As Integer) As Double
        Select Case iStretchType
            Case 0 'No stretch
                Return 1
            Case 1 'Slight stretch
                Return 0.99
            Case 2 'Moderate stretch
                Return 0.98
            Case 3 'Significant stretch
                Return 0.96
            Case 4 'Very significant stretch
                Return 0.94
            Case 5 'Extreme stretch
                Return 0.85
            Case 6, 7, 8 'Woven, Cut-Sew knit, Horizontal knit
                Return 0.8
            Case Else
                Return 1
        End Select
    End Function

    ''' <summary>
    ''' The panty pieces have a stretch of their own (cmbPantyStretch): its factor scales the panty
    ''' waist and hip.
    ''' </summary>
    Friend Sub GetPantyStretchReduction()
        Try
            udtSetting.PantyStretchReduction = StretchReductionOf(udtSetting.PantyStretchType)
        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the five bra parts (cmbBraStretch0 to 4) has its own stretch and factor.
    ''' </summary>
    Friend Sub GetBraStretchReduction()
        Try
            udtSetting.BraStretchReduction0 = StretchReductionOf(udtSetting.BraStretchType0)
            udtSetting.BraStretchReduction1 = StretchReductionOf(udtSetting.BraStretchType1)
            udtSetting.BraStretchReduction2 = StretchReductionOf(udtSetting.BraStretchType2)
            udtSetting.BraStretchReduction3 = StretchReductionOf(udtSetting.BraStretchType3)
            udtSetting.BraStretchReduction4 = StretchReductionOf(udtSetting.BraStretchType4)
        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
