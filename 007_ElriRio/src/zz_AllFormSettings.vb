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
            HemShapeBtns(1).Enabled = bEnabled

            HemShapeBtns(2).Enabled = bEnabled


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

    '******************************************************************
    'Purpose: Sets hemline sweep defaults
    '
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableHemlineSweep(ByVal bEnabled As Boolean)
        Try
            ' These buttons may be Nothing and are skipped without error. cmbFlare is used below
            ' without any check.
            If HemSweepBtns(1) IsNot Nothing Then HemSweepBtns(1).Enabled = bEnabled

            If HemSweepBtns(2) IsNot Nothing Then HemSweepBtns(2).Enabled = bEnabled

            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                cmbFlare.Enabled = False
            End If
            'only enable if specific selection is chosen
            If udtStyle.HemlineSweep = 2 Then
                ' cmbFlare follows sweep value 2 whenever this method runs, loading or not. For
                ' any other sweep it is switched off only by the reset branch above.
                cmbFlare.Enabled = True
            End If
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    '******************************************************************
    'Purpose: Sets center back extension
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '****************************************************************
    Friend Sub EnableCbExtension(ByVal bEnabled As Boolean)
        cmbCbExtension.Enabled = bEnabled

        'be sure to clear out values as user can not set it otherwise
        If bEnabled = False And gbLoadStyle = False Then
            cmbCbExtension.Text = "0"
            udtSetting.CbExtension = 0
        Else
            'set default value
            cmbCbExtension.Text = (udtDefault.CbExtension * udtGlobal.dUnits).ToString
            udtSetting.CbExtension = udtDefault.CbExtension
        End If
    End Sub

    '******************************************************************
    'Purpose: Sets center front extension
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableCfExtension(ByVal bEnabled As Boolean)
        cmbCfExtension.Enabled = bEnabled

        'be sure to clear out values as user can not set it otherwise, but only if not loading a style
        If bEnabled = False And gbLoadStyle = False Then
            cmbCfExtension.Text = "0"
            udtSetting.CfExtension = 0
        Else
            'set default value
            cmbCfExtension.Text = (udtDefault.CfExtension * udtGlobal.dUnits).ToString
            udtSetting.CfExtension = udtDefault.CfExtension
        End If
    End Sub

    '******************************************************************
    'Purpose: Sets front dart controls
    '
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableFrontDarts(ByVal bEnabled As Boolean)
        Try
            ' The dart buttons are indexed 0 to 4. Disabling them leaves the stored dart choice
            ' unchanged, unlike most methods here.
            UFDartBtns(0).Enabled = bEnabled

            UFDartBtns(4).Enabled = bEnabled

            UFDartBtns(1).Enabled = bEnabled

            UFDartBtns(2).Enabled = bEnabled

            UFDartBtns(3).Enabled = bEnabled

        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back closure buttons 0 to 4. Turning them off also resets the back closure unless a style is
    ''' loading.
    ''' </summary>
    Friend Sub EnableBackClosures(ByVal bEnabled As Boolean)

        Try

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

            Select Case giGarmentType
                Case Is = 3
                    BWaistShapeBtns(1).Enabled = bEnabled
                    BWaistShapeBtns(2).Enabled = bEnabled
                    BWaistShapeBtns(3).Enabled = bEnabled
                    cmbCbWaistDepth.Enabled = bEnabled
                    If Not bEnabled And Not gbLoadStyle Then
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

            ' Only garment type 3 has waist shapes; for other types this does nothing.
            Select Case giGarmentType
                Case Is = 3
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

    Friend Sub EnableNeckShape()

        Dim bEnabled As Boolean = False
        ' Only these front necklines allow neck shaping. The front neckline alone also decides the
        ' back neck tools.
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
            ResetNeckShape()
        End If
    End Sub

    ''' <summary>
    ''' Uses an allow-list of styles, then a neckline deny-list. EnableShoulderPlacket uses a style
    ''' deny-list with the same necklines, so keep the two neckline lists in step.
    ''' </summary>
    Friend Sub EnableShoulderPlacketByStyle()
        Dim bEnabled As Boolean = False

        Try

            'Enable for the given styles
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Swing", "Tank", "Crop Top", "Criss Cross", "Dolman", "Waistband", "Peplum", "Side Placket", "Jumper"
                    bEnabled = True
            End Select

            'Disable for the given necklines
            Select Case udtStyle.FNeckline
                Case 7, 8, 12, 14, 15, 20, 22, 23, 34, 35
                    bEnabled = False
            End Select

            chkShoulderPlacket.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                chkShoulderPlacket.Checked = False
                udtStyle.ShoulderPlacket = False
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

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

            If Not gbLoadStyle And Not bEnabled Then
                udtStyle.LYoke = 1
                udtStyleText.LYoke = "Straight"
                SkirtYokeBtns(udtStyle.LYoke).Checked = True
            End If


            ' Yoke depth follows the lower style name, not the yoke buttons, so it can be on while
            ' the buttons are off.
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

    Friend Sub EnableHemTreatment(ByVal bEnabled As Boolean)
        Dim iNum As Integer = 0
        Dim StrName As String

        Try
            ' Unlike the other loops, this one starts at 0, so button 0 is switched as well. The
            ' reset below still checks it as None.
            For iNum = 0 To HemBtns.Count - 1
                If Not HemBtns(iNum) Is Nothing Then
                    HemBtns(iNum).Enabled = bEnabled
                End If
            Next

            If bEnabled = False And Not gbLoadStyle Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If

            ' Godet and ruffle controls are all switched off first, then only those for the
            ' current treatment come back on. Treatment 6 uses the godet controls, 1 uses ruffle
            ' width and gathers, and 2, 3, 7, 8, 9 and 10 use ruffle width only. This runs even
            ' when the treatment buttons are disabled, so a treatment kept while loading still
            ' gets its detail controls.
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False

            Select Case udtStyle.HemlineTreatment
                Case 6
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                Case 1
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                Case 2, 3, 7, 8, 9, 10
                    cmbRuffleWidth.Enabled = True
            End Select
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub

    Friend Sub EnableSkirtWrapShape(ByVal bEnabled As Boolean)

        WrapShapeBtns(1).Enabled = bEnabled
        WrapShapeBtns(2).Enabled = bEnabled
        WrapShapeBtns(3).Enabled = bEnabled
        WrapShapeBtns(4).Enabled = bEnabled
        WrapShapeBtns(5).Enabled = bEnabled
        WrapShapeBtns(6).Enabled = bEnabled

        ' Button 6 is never available for Gored skirts. For other styles it follows bEnabled.
        Select Case udtStyleText.LStyle
            Case "Gored"
                WrapShapeBtns(6).Enabled = False
            Case Else
                WrapShapeBtns(6).Enabled = bEnabled
        End Select

        If bEnabled = False And Not gbLoadStyle Then
            udtStyle.SkirtWrapShape = STRAIGHT
            udtStyleText.SkirtWrapShape = "Straight"
            WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Copies udtDefault into both the settings and the spin edits so the two stay in step. Does
    ''' nothing while loading.
    ''' </summary>
    Friend Sub ResetNeckShape()
        If Not gbLoadStyle Then
            udtSetting.FNeckHeight = udtDefault.FNeckHeight
            udtSetting.FNeckWidth = udtDefault.FNeckWidth
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString()
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString()
            udtSetting.BNeckHeight = udtDefault.BNeckHeight
            udtSetting.BNeckWidth = udtDefault.BNeckWidth
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString()
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString()
        End If
    End Sub

    Friend Sub EnableTrainStyles(ByVal bEnabled As Boolean)
        ' Only dresses and garters have train buttons. For other garment types this does nothing.
        Select Case giGarmentType
            Case DRESS, GARTER
                TrainStyleBtns(0).Enabled = bEnabled
                TrainStyleBtns(1).Enabled = bEnabled
                TrainStyleBtns(2).Enabled = bEnabled

                If Not gbLoadStyle And bEnabled = False Then
                    udtStyle.TrainStyle = NO_TRAIN
                    udtStyleText.TrainStyle = "No Train"
                    TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                End If
        End Select

    End Sub

End Module
