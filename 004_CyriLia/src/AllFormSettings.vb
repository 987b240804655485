''' <summary>
''' Enables or disables groups of garment-option controls on the style forms and keeps the shared
''' style records consistent with what the user can still select. Most methods switch a fixed range
''' of indices in one button array. When a group is disabled and gbLoadStyle is False, they reset
''' the numeric field in udtStyle and its display string in udtStyleText to a default, then check
''' the button whose index equals that numeric value, so enum values must match button positions.
''' The hem treatment methods read the garment type, style text, leg style and current treatment set
''' by the other methods, so those must be settled before they run. Exceptions in the wrapped
''' methods are passed to GeneralError with the method's own name and are not rethrown.
''' </summary>
Module AllFormSettings
    '******************************************************************
    'Purpose: Sets initial value for Fit (Ease) of the waist
    '
    'Inputs:      bEnabled - True to enable, False to disable
    '               iSelect - specific control to check
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableWaistFit(ByVal bEnabled As Boolean, ByVal iSelect As Integer)

        ' Only indices 1 to 3 are switched; the order of these three lines has no effect.
        WaistFitBtns(1).Enabled = bEnabled
        WaistFitBtns(3).Enabled = bEnabled
        WaistFitBtns(2).Enabled = bEnabled

        ' The ease combo may not exist on every form, so it is null-checked before use.
        If cmbWaistEase IsNot Nothing Then cmbWaistEase.Enabled = bEnabled

        'Only clear out values if not a loading style
        If gbLoadStyle = False Then
            'determine what selection to check
            Select Case iSelect
                ' iSelect 1, 2 and 3 set Fitted, Semi-Fitted and Unfitted in both records. Any
                ' other value, or a style load, leaves udtStyle.WaistFit unchanged, so the final
                ' line re-checks the button for the stored fit. A stored fit of 0 checks nothing
                ' if WaistFitBtns(0) is Nothing. A value outside the array throws, and with no Try
                ' here the exception reaches the caller.
                Case Is = 1 'fitted
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                Case Is = 2 'semi-fitted
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Semi-Fitted"
                Case Is = 3 'unfitted
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"
            End Select
        End If 'load style

        'set default value
        If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
    End Sub 'EnableWaistFit
    '******************************************************************
    'Purpose: Sets skirt wrap shape controls
    '
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableSkirtWrapShape(ByVal bEnabled As Boolean)
        ' Indices 1 to 6 are the wrap shape buttons. A failure on any of them skips the rest and
        ' the reset.
        Try
            WrapShapeBtns(1).Enabled = bEnabled


            WrapShapeBtns(2).Enabled = bEnabled


            WrapShapeBtns(3).Enabled = bEnabled


            WrapShapeBtns(4).Enabled = bEnabled


            WrapShapeBtns(5).Enabled = bEnabled


            WrapShapeBtns(6).Enabled = bEnabled


            ' The reset runs only when disabling outside a style load, so a loaded style keeps its
            ' saved wrap shape. The numeric value of eSkirtbackStyle.Straight is also used as the
            ' button index.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.SkirtWrapShape = eSkirtbackStyle.Straight
                udtStyleText.SkirtWrapShape = "Straight"
                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            End If
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' GetCurrentMethod returns the name of the running method, here EnableSkirtWrapShape,
            ' so the error report names it without a hard-coded string. The exception is handled
            ' here and not rethrown.
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '******************************************************************
    'Purpose: Sets center back style controls
    '
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableCbShape(ByVal bEnabled As Boolean)


        ' Only two center back buttons exist. This method has no Try, so an index or null error
        ' propagates to the caller.
        CbStyleBtns(1).Enabled = bEnabled


        CbStyleBtns(2).Enabled = bEnabled


        ' This uses the same eSkirtbackStyle.Straight default and index rule as the wrap shape and
        ' hem shape methods.
        If bEnabled = False And gbLoadStyle = False Then
            udtStyle.CbBackStyle = eSkirtbackStyle.Straight
            udtStyleText.CbBackStyle = "Straight"
            CbStyleBtns(udtStyle.CbBackStyle).Checked = True
        End If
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
        ' The hem shape buttons 1 and 2 are also switched by EnableHemTreatmentSettings for
        ' shirts, so whichever call runs last decides their state.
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
            ' The sweep buttons are null-checked, unlike most arrays here, so a form without them
            ' does not raise.
            If HemSweepBtns(1) IsNot Nothing Then HemSweepBtns(1).Enabled = bEnabled

            If HemSweepBtns(2) IsNot Nothing Then HemSweepBtns(2).Enabled = bEnabled

            ' A sweep of 1 is stored as Straight, and the flare combo is turned off with it.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                cmbFlare.Enabled = False
            End If
            'only enable if specific selection is chosen
            If udtStyle.HemlineSweep = 2 Then
                cmbFlare.Enabled = True
            End If
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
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
            ' Front darts use indices 0 to 4. Nothing in udtStyle is reset here, so a disabled
            ' dart choice keeps its value.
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
            ' Like the front darts, the back darts only toggle indices 0 to 4 and never reset the
            ' stored selection.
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
    'Purpose: Sets bodice style controls
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableLeotardStyle(ByVal bEnabled As Boolean)
        Try
            ' Bodice styles occupy indices 1 to 7; index 0 is not touched.
            BodiceStyleBtns(1).Enabled = bEnabled

            BodiceStyleBtns(2).Enabled = bEnabled

            BodiceStyleBtns(3).Enabled = bEnabled

            BodiceStyleBtns(4).Enabled = bEnabled

            BodiceStyleBtns(5).Enabled = bEnabled

            BodiceStyleBtns(6).Enabled = bEnabled

            BodiceStyleBtns(7).Enabled = bEnabled

            ' When disabled outside a load, the default is style 1, labelled Classic, and button 1
            ' is checked.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.BodiceStyle = 1
                udtStyleText.BodiceStyle = "Classic"
                BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
            End If
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '******************************************************************
    'Purpose: Sets Leotard Leg Style
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableLeotardLegStyle(ByVal bEnabled As Boolean)
        ' Leg cut buttons 1 to 6. There is no Try, so errors reach the caller.
        LeotardLegCutBtns(1).Enabled = bEnabled

        LeotardLegCutBtns(2).Enabled = bEnabled

        LeotardLegCutBtns(3).Enabled = bEnabled

        LeotardLegCutBtns(4).Enabled = bEnabled

        LeotardLegCutBtns(5).Enabled = bEnabled

        LeotardLegCutBtns(6).Enabled = bEnabled

        ' This writes the same LeotardLegStyle field and Hip Cut default as EnablePantyLegStyles,
        ' so the last disabling call of either method sets the value.
        If bEnabled = False And gbLoadStyle = False Then
            udtStyle.LeotardLegStyle = 1
            udtStyleText.LeotardLegStyle = "Hip Cut"
            LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
        End If
    End Sub
    '******************************************************************
    'Purpose: Sets skirt picture controls
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableLeotardSkirt(ByVal bEnabled As Boolean)
        Try
            ' Skirt buttons run from 0 to 7, because index 0 is the No Skirt choice.
            SkirtBtns(0).Enabled = bEnabled

            SkirtBtns(1).Enabled = bEnabled

            SkirtBtns(2).Enabled = bEnabled

            SkirtBtns(3).Enabled = bEnabled

            SkirtBtns(4).Enabled = bEnabled

            SkirtBtns(5).Enabled = bEnabled

            SkirtBtns(6).Enabled = bEnabled

            SkirtBtns(7).Enabled = bEnabled

            ' LStyle 0 means No Skirt here, while EnableActivewearPantStyles resets the same
            ' LStyle field to 1 (Classic). Calling both while disabled leaves the value from
            ' whichever ran last.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.LStyle = 0
                udtStyleText.LStyle = "No Skirt"
                SkirtBtns(udtStyle.LStyle).Checked = True
            End If
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '******************************************************************
    'Purpose: Sets lower dart controls
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnablePantyStyle(ByVal bEnabled As Boolean)
        ' Lower darts are offered only for Demi and Full lengths, so this reads udtStyle.ULength
        ' and LeotardLegStyle. EnableWaistLengths and the leg style methods must update those
        ' fields first. bEnabled matters only in the inner Case Else.
        Select Case udtStyle.ULength
            Case eULength.Demi, eULength.Full
                Select Case udtStyle.LeotardLegStyle
                    ' Microfiber legs force the darts off and reset them to None, even when
                    ' bEnabled is True or a style is loading.
                    Case eLeotardLegStyle.Microfiber
                        LDartBtns(0).Enabled = False

                        LDartBtns(1).Enabled = False

                        LDartBtns(2).Enabled = False
                        udtStyle.LDarts = eLDarts.None
                        udtStyleText.LDarts = "None"
                        ' eLDarts.None doubles as the index of the None button in LDartBtns.
                        LDartBtns(udtStyle.LDarts).Checked = True
                    Case Else
                        LDartBtns(0).Enabled = bEnabled

                        LDartBtns(1).Enabled = bEnabled

                        LDartBtns(2).Enabled = bEnabled

                        ' Only this branch respects gbLoadStyle; the Microfiber and other-length
                        ' branches reset regardless.
                        If bEnabled = False And gbLoadStyle = False Then
                            udtStyle.LDarts = eLDarts.None
                            udtStyleText.LDarts = "None"
                            LDartBtns(udtStyle.LDarts).Checked = True
                        End If
                End Select
            ' For any other length, such as NoWaistline after EnableWaistLengths(False), the darts
            ' are disabled and cleared to None even during a style load.
            Case Else
                LDartBtns(0).Enabled = False

                LDartBtns(1).Enabled = False

                LDartBtns(2).Enabled = False
                udtStyle.LDarts = eLDarts.None
                udtStyleText.LDarts = "None"
                LDartBtns(udtStyle.LDarts).Checked = True

        End Select
    End Sub
    '******************************************************************
    'Purpose: Sets activewear style pant styles
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableActivewearPantStyles(ByVal bEnabled As Boolean)
        ' Pant styles occupy indices 1 to 7. The text written to udtStyleText.LStyle is what
        ' EnableHemTreatment later compares against, so the strings must stay in step.
        PantStyleBtns(1).Enabled = bEnabled


        PantStyleBtns(2).Enabled = bEnabled


        PantStyleBtns(3).Enabled = bEnabled


        PantStyleBtns(4).Enabled = bEnabled


        PantStyleBtns(5).Enabled = bEnabled


        PantStyleBtns(6).Enabled = bEnabled


        PantStyleBtns(7).Enabled = bEnabled


        ' The default is LStyle 1 with text Classic. In EnableHemTreatment, the Classic text
        ' enables hem buttons 1 and 5 for pants.
        If gbLoadStyle = False And bEnabled = False Then
            udtStyle.LStyle = 1
            udtStyleText.LStyle = "Classic"
            PantStyleBtns(udtStyle.LStyle).Checked = True
        End If
    End Sub
    '******************************************************************
    'Purpose: Sets pant leg styles
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnablePantyLegStyles(ByVal bEnabled As Boolean)
        ' Panty leg buttons 1 to 4 share the LeotardLegStyle field with EnableLeotardLegStyle.
        PantyLegBtns(1).Enabled = bEnabled


        PantyLegBtns(2).Enabled = bEnabled


        PantyLegBtns(3).Enabled = bEnabled


        PantyLegBtns(4).Enabled = bEnabled


        If bEnabled = False And gbLoadStyle = False Then
            udtStyle.LeotardLegStyle = 1
            udtStyleText.LeotardLegStyle = "Hip Cut"
            PantyLegBtns(udtStyle.LeotardLegStyle).Checked = True
        End If
    End Sub
    '******************************************************************
    'Purpose: Sets bodice length
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableWaistLengths(ByVal bEnabled As Boolean)
        Try
            ' Length buttons run from 0 to 2, with the eULength value as the index.
            ULengthBtns(0).Enabled = bEnabled

            ULengthBtns(1).Enabled = bEnabled

            ULengthBtns(2).Enabled = bEnabled

            'be sure to clear out values as user can not set it otherwise
            If bEnabled = False And gbLoadStyle = False Then
                ' Setting NoWaistline here sends a later EnablePantyStyle call into its branch
                ' that disables and clears the darts.
                udtStyle.ULength = eULength.NoWaistline
                udtStyleText.ULength = "No Waistline"
                ULengthBtns(udtStyle.ULength).Checked = True
            End If
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '******************************************************************
    'Purpose: Sets center front extension
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableCfExtension(ByVal bEnabled As Boolean)
        ' The Else branch runs both when enabling and when disabling during a style load. In
        ' either case it overwrites the text and udtSetting with the default. For example,
        ' bEnabled False with gbLoadStyle True disables the combo but stores
        ' udtDefault.CfExtension.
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
    'Purpose: Sets center back extension
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '****************************************************************
    Friend Sub EnableCbExtension(ByVal bEnabled As Boolean)
        ' This mirrors EnableCfExtension, including the Else branch that applies the default
        ' during a style load even when disabling.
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
    'Purpose: Sets arm shape controls
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableArmShape(ByVal bEnabled As Boolean)
        ' The two reset buttons and four spin editors for front and back arm shape are switched
        ' together.
        btnFArmReset.Enabled = bEnabled


        btnBArmReset.Enabled = bEnabled


        seFArmLeftRight.Enabled = bEnabled


        seBArmLeftRight.Enabled = bEnabled


        seFArmUpDown.Enabled = bEnabled


        seBArmUpDown.Enabled = bEnabled


        ' ResetArmShape is called only when disabling outside a style load, so loaded arm
        ' adjustments survive.
        If bEnabled = False And gbLoadStyle = False Then ResetArmShape()
    End Sub
    '******************************************************************
    'Purpose: Sets crotch shape controls
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableCrotchShape(ByVal bEnabled As Boolean)
        ' This follows the same pattern as EnableArmShape, for the front and back crotch controls.
        btnFPantReset.Enabled = bEnabled


        btnBPantReset.Enabled = bEnabled


        seFPantLeftRight.Enabled = bEnabled


        seBPantLeftRight.Enabled = bEnabled


        seFPantUpDown.Enabled = bEnabled


        seBPantUpDown.Enabled = bEnabled


        If bEnabled = False And gbLoadStyle = False Then ResetCrotchShape()
    End Sub
    '******************************************************************
    'Purpose: Sets neckline shape controls
    'Inputs:      none
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableNeckShape()
        'determine which garment type fits
        Dim bEnabled As Boolean = False
        ' No parameter is taken; the enabled state is derived from the necklines. It is True if
        ' the front neckline is any of the listed kinds, or if the back is SquareNeck. For
        ' example, an unlisted front with a SquareNeck back still enables the controls.
        Select Case udtStyle.FNeckline
            Case eFNeckline.Straight48, eFNeckline.Straight54, eFNeckline.Cowl, eFNeckline.Reverse, eFNeckline.IllusionNet, eFNeckline.SquareNeck, eFNeckline.VNeck, eFNeckline.Sweetheart
                bEnabled = True
        End Select
        Select Case udtStyle.BNeckline
            Case eBNeckline.SquareNeck
                bEnabled = True


        End Select

        ' All six neck controls follow the one derived flag.
        btnFNeckReset.Enabled = bEnabled


        btnBNeckReset.Enabled = bEnabled


        seFNeckLeftRight.Enabled = bEnabled


        seBNeckLeftRight.Enabled = bEnabled


        seFNeckUpDown.Enabled = bEnabled


        seBNeckUpDown.Enabled = bEnabled


        ' ResetNeckShape is called only for unsupported necklines outside a style load.
        If bEnabled = False And gbLoadStyle = False Then ResetNeckShape()
    End Sub
    '******************************************************************
    'Purpose: Sets hem treatments
    'Inputs:      bEnabled - True to enable, False to disable
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableHemTreatment(ByVal bEnabled As Boolean)
        'Enable or diable specific controls based on garment type
        Try
            ' A seated figure overrides the caller, so everything below behaves as a disable.
            ' Outside a load, that includes the reset block further down.
            If udtMeas.SeatedFigure = True Then bEnabled = False

            ' For pants, skirts and shirts, indices 0, 2, 3, 4, 6, 7 and 8 follow bEnabled.
            ' Indices 1 and 5 are decided by style text, and skirts leave them untouched. Other
            ' garment types switch none of these buttons.
            Select Case giGarmentType
                Case eMakeUpType.Pants
                    HemBtns(0).Enabled = bEnabled

                    HemBtns(2).Enabled = bEnabled

                    HemBtns(3).Enabled = bEnabled

                    HemBtns(4).Enabled = bEnabled


                    HemBtns(6).Enabled = bEnabled

                    HemBtns(7).Enabled = bEnabled

                    HemBtns(8).Enabled = bEnabled

                    ' This matches on the display text in udtStyleText.LStyle, not the numeric
                    ' style, so it depends on the exact strings written by the style methods.
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Bike Pants", "Stretch Yoke"
                            ' Buttons 1 and 5 are forced on here even when bEnabled is False, for
                            ' example for a seated figure.
                            HemBtns(1).Enabled = True

                            HemBtns(5).Enabled = True


                        ' Sweat Pants override the bEnabled settings above, enabling 0, 2 and 8
                        ' and disabling the others.
                        Case "Sweat Pants"
                            HemBtns(0).Enabled = True

                            HemBtns(2).Enabled = True

                            HemBtns(8).Enabled = True
                            HemBtns(6).Enabled = False


                            HemBtns(1).Enabled = False


                            HemBtns(4).Enabled = False


                            HemBtns(5).Enabled = False


                            HemBtns(7).Enabled = False


                            HemBtns(3).Enabled = False


                        Case "Boyfriend", "No Ss Boyfriend"
                            HemBtns(1).Enabled = False

                            HemBtns(5).Enabled = True

                            ' When 1 and 5 are unavailable, a stored PantCuff or Piping treatment
                            ' is cleared to None, without checking gbLoadStyle. This leaves no
                            ' stored value that the user could not reselect.
                            If udtStyle.HemlineTreatment = eHemlineTreatment.PantCuff Or udtStyle.HemlineTreatment = eHemlineTreatment.Piping Then
                                udtStyle.HemlineTreatment = eHemlineTreatment.NoneSelected
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True
                            End If

                        Case Else
                            HemBtns(1).Enabled = False

                            HemBtns(5).Enabled = False

                            If udtStyle.HemlineTreatment = eHemlineTreatment.PantCuff Or udtStyle.HemlineTreatment = eHemlineTreatment.Piping Then
                                udtStyle.HemlineTreatment = eHemlineTreatment.NoneSelected
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True
                            End If

                    End Select
                ' Skirts switch only the bEnabled group, so buttons 1 and 5 keep whatever state
                ' they had.
                Case eMakeUpType.Skirts
                    'changed to match new skirt hem options
                    HemBtns(0).Enabled = bEnabled

                    HemBtns(2).Enabled = bEnabled

                    HemBtns(3).Enabled = bEnabled

                    HemBtns(4).Enabled = bEnabled


                    HemBtns(6).Enabled = bEnabled

                    HemBtns(7).Enabled = bEnabled

                    HemBtns(8).Enabled = bEnabled
                ' Shirts use the same bEnabled group. Buttons 1 and 5 are enabled only for a
                ' Bodysuit whose lower style is Classic or Bike Pants.
                Case eMakeUpType.Shirts
                    HemBtns(0).Enabled = bEnabled

                    HemBtns(2).Enabled = bEnabled

                    HemBtns(3).Enabled = bEnabled

                    HemBtns(4).Enabled = bEnabled


                    HemBtns(6).Enabled = bEnabled

                    HemBtns(7).Enabled = bEnabled

                    HemBtns(8).Enabled = bEnabled
                    Select Case udtStyleText.UStyle
                        Case "Bodysuit"

                            Select Case udtStyleText.LStyle
                                Case "Classic", "Bike Pants"
                                    HemBtns(1).Enabled = True

                                    HemBtns(5).Enabled = True

                                Case Else
                                    HemBtns(1).Enabled = False

                                    HemBtns(5).Enabled = False

                                    If udtStyle.HemlineTreatment = eHemlineTreatment.PantCuff Or udtStyle.HemlineTreatment = eHemlineTreatment.Piping Then
                                        udtStyle.HemlineTreatment = eHemlineTreatment.NoneSelected
                                        udtStyleText.HemlineTreatment = "None"
                                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                                    End If

                            End Select
                        Case Else
                            HemBtns(1).Enabled = False

                            HemBtns(5).Enabled = False

                            If udtStyle.HemlineTreatment = eHemlineTreatment.PantCuff Or udtStyle.HemlineTreatment = eHemlineTreatment.Piping Then
                                udtStyle.HemlineTreatment = eHemlineTreatment.NoneSelected
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True
                            End If

                    End Select
            End Select
            'need this separate because of sweat pants style check above
            Select Case udtStyle.PantLegStyle
                ' This runs after the garment type checks, so a Shortie or Skimpy leg turns 1 and
                ' 5 off even where Classic pants enabled them. For example, Classic pants with a
                ' Shortie leg end with both disabled.
                Case eLeotardLegStyle.Shortie, eLeotardLegStyle.Skimpy
                    HemBtns(1).Enabled = False

                    HemBtns(5).Enabled = False

                    If udtStyle.HemlineTreatment = eHemlineTreatment.PantCuff Or udtStyle.HemlineTreatment = eHemlineTreatment.Piping Then
                        udtStyle.HemlineTreatment = eHemlineTreatment.NoneSelected
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                    End If
            End Select

            'be sure to clear out values as user can not set it otherwise
            If bEnabled = False And gbLoadStyle = False Then
                ' Outside a load, a disable clears the treatment and turns off every dependent
                ' combo and godet button. Only cmbCuffWidth is null-checked here.
                udtStyle.HemlineTreatment = eHemlineTreatment.NoneSelected
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
                cmbRuffleWidth.Enabled = False
                If cmbCuffWidth IsNot Nothing Then cmbCuffWidth.Enabled = False

                cmbRuffleGathers.Enabled = False


                GodetStyleBtns(1).Enabled = False

                GodetStyleBtns(2).Enabled = False

                GodetStyleBtns(3).Enabled = False
                cmbGodetWidth.Enabled = False
                cmbGodetHeight.Enabled = False
            End If

            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.HemlineTreatment = eHemlineTreatment.NoneSelected
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If

            ' This block only turns controls on, based on the treatment that survived the steps
            ' above. Turning controls off relies on the reset block or on
            ' EnableHemTreatmentSettings.
            Select Case udtStyle.HemlineTreatment
                Case eHemlineTreatment.Godet
                    GodetStyleBtns(1).Enabled = True

                    GodetStyleBtns(2).Enabled = True

                    GodetStyleBtns(3).Enabled = True
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                Case eHemlineTreatment.Ruffle
                    cmbRuffleWidth.Enabled = True

                    cmbRuffleGathers.Enabled = True
                ' These treatments need only a width, so the gathers combo is left as it was.
                Case eHemlineTreatment.SkirtRuffle, eHemlineTreatment.Flounce, eHemlineTreatment.BodyEdgeOnly, eHemlineTreatment.HemSeparately, eHemlineTreatment.InsetTA
                    cmbRuffleWidth.Enabled = True
            End Select
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '******************************************************************
    'Purpose: Sets settings for hem treatment
    'Inputs:      none
    '
    'Outputs:    none
    '
    '****************************************************************
    Friend Sub EnableHemTreatmentSettings()
        Try
            ' Every dependent control is switched off first, then re-enabled below for the current
            ' treatment only, so the form reflects a single treatment.
            cmbGodetWidth.Enabled = False

            cmbGodetHeight.Enabled = False


            cmbRuffleGathers.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbCuffWidth.Enabled = False

            GodetStyleBtns(1).Enabled = False

            GodetStyleBtns(2).Enabled = False

            GodetStyleBtns(3).Enabled = False
            ' Pant length and hem circumference start enabled; a cuff turns the circumference off
            ' below.
            cmbPantLength.Enabled = True
            cmbHemCir.Enabled = True

            ' A cuff passes False to EnablePantLengthOptions, and every other treatment passes
            ' True.
            If udtStyle.HemlineTreatment = eHemlineTreatment.PantCuff Then
                EnablePantLengthOptions(False)
            Else
                EnablePantLengthOptions(True)
            End If
            ' For shirts, hem shape is allowed only with no treatment and one of the listed upper
            ' styles. Bodysuit matches an empty case and stays disabled. Other garment types leave
            ' HemShapeBtns unchanged.
            Select Case giGarmentType
                Case eMakeUpType.Shirts
                    HemShapeBtns(1).Enabled = False

                    HemShapeBtns(2).Enabled = False

                    Select Case udtStyle.HemlineTreatment
                        Case eHemlineTreatment.NoneSelected
                            Select Case udtStyleText.UStyle

                                Case "Bodysuit"

                                Case "Classic", "Tee Shirt", "Tank", "Dolman", "Warm Up"
                                    HemShapeBtns(1).Enabled = True

                                    HemShapeBtns(2).Enabled = True
                            End Select

                    End Select
            End Select

            Select Case udtStyle.HemlineTreatment
                Case Is = eHemlineTreatment.PantCuff
                    ' A cuff forces the pant length option to PantLength with text Pant, and
                    ' checks the button at that enum's index.
                    udtStyle.PantLenOption = ePantLenOption.PantLength
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    cmbHemCir.Enabled = False
                    cmbCuffWidth.Enabled = True
                    'assigns default values if none are set
                    If udtSetting.PantCuffWidth = 0 Then
                        udtSetting.PantCuffWidth = 1
                        cmbCuffWidth.Text = Math.Round((udtSetting.PantCuffWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                Case eHemlineTreatment.Godet
                    GodetStyleBtns(1).Enabled = True

                    GodetStyleBtns(2).Enabled = True

                    GodetStyleBtns(3).Enabled = True
                    cmbGodetWidth.Enabled = True
                    cmbGodetHeight.Enabled = True
                    'assigns default values if none are set
                    If udtSetting.GodetHeight = 0 Then
                        ' Godet defaults are a height of 5 and a width of 3 in stored units, each
                        ' applied only when zero.
                        udtSetting.GodetHeight = 5
                        cmbGodetHeight.Text = Math.Round((udtSetting.GodetHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                    If udtSetting.GodetWidth = 0 Then
                        udtSetting.GodetWidth = 3
                        cmbGodetWidth.Text = Math.Round((udtSetting.GodetWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                Case eHemlineTreatment.Flounce
                    cmbRuffleWidth.Enabled = True
                    'assigns default values if none are set
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = Math.Round((udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                Case eHemlineTreatment.Piping
                    ' Piping reuses the cuff width combo and its default of 1.
                    cmbCuffWidth.Enabled = True
                    'assigns default values if none are set
                    If udtSetting.PantCuffWidth = 0 Then
                        udtSetting.PantCuffWidth = 1
                        cmbCuffWidth.Text = Math.Round((udtSetting.PantCuffWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                    'added gather cbo to ruffle
                Case eHemlineTreatment.Ruffle
                    cmbRuffleWidth.Enabled = True

                    cmbRuffleGathers.Enabled = True
                    ' The ruffle default text is the raw product, without the Math.Round used for
                    ' the other combos, so it can show more decimals.
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = (udtSetting.RuffleWidth * udtGlobal.dUnits).ToString
                    End If
                ' These treatments enable only the width combo and set no default.
                Case eHemlineTreatment.SkirtRuffle, eHemlineTreatment.BodyEdgeOnly, eHemlineTreatment.HemSeparately, eHemlineTreatment.InsetTA
                    cmbRuffleWidth.Enabled = True
            End Select
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '******************************************************************
    'Purpose:  Used to enable and default specific hem treatments when skirt options used
    'Inputs:      none
    '
    'Outputs:    none
    '
    ' *****************************************************************
    Friend Sub EnableSkirtHemTreatmentSettings()
        Try
            ' This is the skirt counterpart of EnableHemTreatmentSettings, without the cuff,
            ' piping, pant length and hem shape handling. cmbCuffWidth is left untouched.
            cmbGodetWidth.Enabled = False

            cmbGodetHeight.Enabled = False


            cmbRuffleGathers.Enabled = False
            cmbRuffleWidth.Enabled = False

            GodetStyleBtns(1).Enabled = False

            GodetStyleBtns(2).Enabled = False

            GodetStyleBtns(3).Enabled = False


            ' Godet, Flounce and Ruffle get the same zero-only defaults as in
            ' EnableHemTreatmentSettings, and other treatments leave all these controls disabled.
            Select Case udtStyle.HemlineTreatment
                Case eHemlineTreatment.Godet
                    GodetStyleBtns(1).Enabled = True

                    GodetStyleBtns(2).Enabled = True

                    GodetStyleBtns(3).Enabled = True
                    cmbGodetWidth.Enabled = True
                    cmbGodetHeight.Enabled = True
                    'assigns default values if none are set
                    If udtSetting.GodetHeight = 0 Then
                        udtSetting.GodetHeight = 5
                        cmbGodetHeight.Text = Math.Round((udtSetting.GodetHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                    If udtSetting.GodetWidth = 0 Then
                        udtSetting.GodetWidth = 3
                        cmbGodetWidth.Text = Math.Round((udtSetting.GodetWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                Case eHemlineTreatment.Flounce
                    cmbRuffleWidth.Enabled = True
                    'assigns default values if none are set
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = Math.Round((udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
                    'added gather cbo to ruffle
                Case eHemlineTreatment.Ruffle
                    cmbRuffleWidth.Enabled = True

                    cmbRuffleGathers.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = (udtSetting.RuffleWidth * udtGlobal.dUnits).ToString
                    End If
                ' As in EnableHemTreatmentSettings, these treatments enable only the ruffle width
                ' combo, with no default value.
                Case eHemlineTreatment.SkirtRuffle, eHemlineTreatment.BodyEdgeOnly, eHemlineTreatment.HemSeparately, eHemlineTreatment.InsetTA
                    cmbRuffleWidth.Enabled = True
            End Select
        Catch ex As Exception
            'Call error handler
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
End Module
