' Enables or disables groups of style option controls on the garment form: button arrays, combo
' boxes, spin editors and a checkbox. When a group is turned off while gbLoadStyle is False, the
' routine resets the matching udtStyle code and udtStyleText label to a default and checks the
' button at that code. While a style is loading, only enabled states change, so values read from
' the loaded style are kept. Most routines catch exceptions and pass the method name to
' GeneralError or GeneralErrorNoDialog.
Imports System.Reflection

Module AllFormSettings

    '******************************************************************
    'Purpose: Sets back dart controls
    '
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableBackDarts(ByVal bEnabled As Boolean)
        Try
            ' All five back dart buttons, indices 0 to 4, are toggled together. Unlike the other
            ' groups, no selection is reset when they are disabled.
            UBDartBtns(0).Enabled = bEnabled

            UBDartBtns(1).Enabled = bEnabled

            UBDartBtns(2).Enabled = bEnabled

            UBDartBtns(3).Enabled = bEnabled

            UBDartBtns(4).Enabled = bEnabled

        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    '******************************************************************
    'Purpose: Sets hem shape controls
    '
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableHemShape(ByVal bEnabled As Boolean)
        Try
            ' Only indices 1 and 2 are toggled, so index 0 keeps whatever enabled state it already
            ' had.
            HemShapeBtns(1).Enabled = bEnabled

            HemShapeBtns(2).Enabled = bEnabled


            ' The enumeration value stored in udtStyle.HemShape is then used directly as the index
            ' into HemShapeBtns, so the stored code and the checked button stay in agreement.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.HemShape = eSkirtbackStyle.Straight
                udtStyleText.HemShape = "Straight"
                HemShapeBtns(udtStyle.HemShape).Checked = True
            End If
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub EnableBackClosures(ByVal bEnabled As Boolean)

        Try

            ' Five buttons, indices 0 to 4, share one state. The selection reset is handed to
            ' ResetBackClosureOption.
            BClosureBtns(0).Enabled = bEnabled
            BClosureBtns(1).Enabled = bEnabled
            BClosureBtns(2).Enabled = bEnabled
            BClosureBtns(3).Enabled = bEnabled
            BClosureBtns(4).Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                ResetBackClosureOption()
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableBackDressWaistStyles(ByVal bEnabled As Boolean)

        Try

            ' Acts only when giGarmentType is 3. For any other type the controls are left
            ' unchanged and nothing is reset.
            Select Case giGarmentType
                Case Is = 3
                    BWaistShapeBtns(1).Enabled = bEnabled
                    BWaistShapeBtns(2).Enabled = bEnabled
                    BWaistShapeBtns(3).Enabled = bEnabled
                    cmbCbWaistDepth.Enabled = bEnabled
                    If Not bEnabled And Not gbLoadStyle Then
                        ' Code 1 doubles as the array index. The button that gets checked,
                        ' BWaistShapeBtns(1), is one that was just disabled, so the default shows
                        ' as selected but cannot be changed.
                        udtStyle.BWaistStyle = 1
                        udtStyleText.BWaistStyle = "Straight"
                        BWaistShapeBtns(udtStyle.BWaistStyle).Checked = True
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableFrontDressWaistStyles(ByVal bEnabled As Boolean)

        Try

            Select Case giGarmentType
                Case Is = 3
                    ' Mirrors the back waist routine for the front, including the giGarmentType 3
                    ' restriction and the default of code 1, "Straight".
                    FWaistShapeBtns(1).Enabled = bEnabled
                    FWaistShapeBtns(2).Enabled = bEnabled
                    FWaistShapeBtns(3).Enabled = bEnabled
                    cmbCfWaistDepth.Enabled = bEnabled
                    If Not bEnabled And Not gbLoadStyle Then
                        udtStyle.FWaistStyle = 1
                        udtStyleText.FWaistStyle = "Straight"
                        FWaistShapeBtns(udtStyle.FWaistStyle).Checked = True
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The enabled state comes from the current front neckline code, not from a parameter. For
    ''' example, FNeckline 5 enables the neck editors and 7 disables them.
    ''' </summary>
    Friend Sub EnableNeckShape()

        Dim bEnabled As Boolean = False
        Select Case udtStyle.FNeckline
            Case 2, 5, 6, 16, 17, 19, 28, 35
                bEnabled = True
        End Select

        btnFNeckReset.Enabled = bEnabled
        btnBNeckReset.Enabled = bEnabled
        seFNeckLeftRight.Enabled = bEnabled
        seBNeckLeftRight.Enabled = bEnabled
        seFNeckUpDown.Enabled = bEnabled
        seBNeckUpDown.Enabled = bEnabled

        'Original Neck Height and Width Settings for Previous Versions
        If Not bEnabled And Not gbLoadStyle Then
            ' ResetNeckShape checks gbLoadStyle again itself, so neck values are never overwritten
            ' during a load.
            ResetNeckShape()
        End If
    End Sub

    Friend Sub EnableShoulderPlacketByStyle()
        Dim bEnabled As Boolean = False

        Try

            'Enable for the given styles
            Select Case udtStyleText.UStyle
                ' The label must exactly equal one of these style names to enable the placket.
                Case "Classic", "Sleeveless", "Tee Shirt", "Swing", "Tank", "Crop Top", "Criss Cross", "Dolman", "Waistband", "Peplum", "Side Placket", "Jumper"
                    bEnabled = True
            End Select

            'Disable for the given necklines
            Select Case udtStyle.FNeckline
                ' This check runs after the style check, so it overrides it. For example,
                ' "Classic" with neckline 35 ends disabled.
                Case 7, 8, 12, 14, 15, 20, 22, 23, 34, 35
                    bEnabled = False
            End Select

            chkShoulderPlacket.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                ' Both the checkbox and the stored flag are cleared, so the form and udtStyle
                ' agree.
                chkShoulderPlacket.Checked = False
                udtStyle.ShoulderPlacket = False
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Friend Sub EnableSkirtWrapShape(ByVal bEnabled As Boolean)

        Try

            ' Indices 1 to 6 are toggled. On reset, code 1 is stored and button 1 is checked.
            WrapShapeBtns(1).Enabled = bEnabled
            WrapShapeBtns(2).Enabled = bEnabled
            WrapShapeBtns(3).Enabled = bEnabled
            WrapShapeBtns(4).Enabled = bEnabled
            WrapShapeBtns(5).Enabled = bEnabled
            WrapShapeBtns(6).Enabled = bEnabled

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SkirtWrapShape = 1
                udtStyleText.SkirtWrapShape = "Straight"
                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            End If


        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableSkirtYokeStyles(ByVal bEnabled As Boolean)

        Try

            SkirtYokeBtns(1).Enabled = bEnabled
            SkirtYokeBtns(2).Enabled = bEnabled
            SkirtYokeBtns(3).Enabled = bEnabled
            SkirtYokeBtns(4).Enabled = bEnabled
            SkirtYokeBtns(5).Enabled = bEnabled
            SkirtYokeBtns(6).Enabled = bEnabled
            SkirtYokeBtns(7).Enabled = bEnabled

            ' The reset uses yoke code 1, which is also the index of the button to check.
            If Not gbLoadStyle And Not bEnabled Then
                udtStyle.LYoke = 1
                udtStyleText.LYoke = "Straight"
                SkirtYokeBtns(udtStyle.LYoke).Checked = True
            End If


            ' The depth combo follows the lower style label and ignores bEnabled. Calling with
            ' False while LStyle is "Yoked" still leaves cmbLYokeDepth enabled.
            Select Case udtStyleText.LStyle
                Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
                    cmbLYokeDepth.Enabled = True
                Case Else
                    cmbLYokeDepth.Enabled = False
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub ResetNeckShape()

        ' Does nothing while a style is loading, which keeps the loaded neck dimensions.
        If gbLoadStyle = False Then

            'Front Neck
            udtSetting.FNeckHeight = udtDefault.FNeckHeight
            ' Each default is written both to udtSetting and to its spin editor's text, so the
            ' stored value and the display match.
            udtSetting.FNeckWidth = udtDefault.FNeckWidth
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString

            'Back Neck
            udtSetting.BNeckHeight = udtDefault.BNeckHeight
            udtSetting.BNeckWidth = udtDefault.BNeckWidth
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString

        End If
    End Sub

    Friend Sub EnableHemTreatment(ByVal bEnabled As Boolean)

        Dim intI As Integer = 0

        Try

            ' Loops over the whole array and skips Nothing entries, so gaps in HemBtns are
            ' tolerated. The reset below, however, indexes HemBtns(0) directly.
            For intI = 0 To HemBtns.Count - 1
                If Not HemBtns(intI) Is Nothing Then
                    HemBtns(intI).Enabled = bEnabled
                End If
            Next intI

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If

            'Disable any remaining Hem settings. These will be enabled during specific style changes in CbPanel
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False

            Select Case udtStyle.HemlineTreatment
                'Godets
                Case 6
                    ' Treatment 6 enables the godet buttons and both godet combos.
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                'Ruffles
                Case 1
                    ' Treatment 1 enables both ruffle combos. Codes 2, 3, 7, 8, 9 and 10 enable
                    ' only the ruffle width.
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    'Ruffle Width only
                Case 2, 3, 7, 8, 9, 10
                    cmbRuffleWidth.Enabled = True
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableHemlineSweep(ByVal bEnabled As Boolean)

        Try

            HemSweepBtns(1).Enabled = bEnabled
            HemSweepBtns(2).Enabled = bEnabled
            HemSweepBtns(3).Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                ' On reset the sweep becomes 1, so the flare combos are switched off.
                cmbFlare.Enabled = False
                cmbFlareDepth.Enabled = False
            End If
            ' Runs whatever bEnabled is. During a load with HemlineSweep 2, the flare combos are
            ' enabled even though the sweep buttons were just disabled.
            If udtStyle.HemlineSweep = 2 Then
                cmbFlare.Enabled = True
                cmbFlareDepth.Enabled = True
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
