' Applies the skirt style chosen in udtStyleText.LStyle to the style form's controls and to the
' shared udtStyle and udtStyleText records. ResetSkirtStyles is the entry point: it first restores
' a baseline with EnableSkirtStyleSettings, then applies per-style overrides with
' EnableInitialSkirtStyleSettings, then adjusts hem, waist fit, waistline and closure choices
' itself, so later steps win over earlier ones. Closure, waist fit and waistline depend on each
' other. The index of each LClosureBtns and WaistBtns button equals the stored code, so code 3
' (Back Zipper) checks LClosureBtns(3). Errors in the Try-wrapped methods go to GeneralError under
' the method's name and are not rethrown.
Imports System.Reflection
Imports CADEngineCameo.NET

Module modSkirtNavigation
    Friend Sub ResetSkirtStyles()
        Try
            ' The baseline must come first, because the style-specific calls that follow only
            ' switch things off or override values it has just reset.
            EnableSkirtStyleSettings()
            EnableInitialSkirtStyleSettings()

            Select Case (udtStyleText.LStyle)
                Case "Circle", "Handkerchief", "Slash Waist", "Scarf Hem", "Sarong", "Cabana"
                    EnableHemTreatment(False)
                Case Else
                    EnableHemTreatment(True)
            End Select

            Select Case (udtStyleText.LStyle)
                Case "One Seam"
                    ' One Seam is the only style that passes waist-fit value 3 here, where the
                    ' other styles pass 1.
                    EnableWaistFit(False, 3)
                Case "Circle", "Handkerchief", "Slash Waist", "Sarong", "Stretch Yoke"
                    EnableWaistFit(False, 1)
                Case Else
                    EnableWaistFit(True, 1)
            End Select

            Select Case (udtStyleText.LStyle)
                Case "Stretch Yoke", "Sarong"
                    EnableWaistlines(False)
            End Select

            Select Case udtStyleText.LStyle
                Case "Side Panel"
                    cmbPanelWidth.Enabled = True
            End Select

            ' The Case Else branch re-enables all lower closures. Each listed style either
            ' disables them or adjusts single buttons.
            Select Case udtStyleText.LStyle
                Case "Stretch Yoke", "Sarong", "Slash Waist"
                    EnableLowerClosures(False)
                Case "One Seam"
                    EnableLowerClosures(False)

                    ' The closure is derived from the waistline: waistline 2 gives code 3 (Back
                    ' Zipper), and any other waistline gives code 0 (No Closure). Checking the
                    ' button at that index keeps the form in step with the record.
                    If udtStyle.LWaist = 2 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Back Zipper"
                    Else
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                    End If

                    LClosureBtns(udtStyle.LClosure).Checked = True
                Case "Cabana"
                    ' Cabana only removes closure 2. If that was the current choice, it falls back
                    ' to 0 so that no disabled button stays checked.
                    LClosureBtns(2).Enabled = False

                    If udtStyle.LClosure = 2 Then
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
                Case Else
                    EnableLowerClosures(True)
            End Select
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub EnableInitialSkirtStyleSettings()
        Try

            Select Case udtStyleText.LStyle
                Case "Classic"
                    ' gbLoadStyle is tested so that, when a saved style is being loaded, the
                    ' Classic casing default does not overwrite the loaded waistline.
                    If gbLoadStyle = False Then
                        WaistBtns(1).Checked = True
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                    End If
                Case "Flared"
                    udtStyle.HemlineSweep = 2
                    udtStyleText.HemlineSweep = "Flared"
                Case "Handkerchief", "Circle", "Slash Waist"
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbLowWaist.Enabled = False
                Case "Scarf Hem"
                    cmbHipDepth.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                Case "Sarong"
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                Case "Side Panel"
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                    ' Side Panel disallows closure 4 and falls back to No Closure when that was
                    ' selected. This follows the same pattern as Cabana.
                    LClosureBtns(4).Enabled = False

                    If udtStyle.LClosure = 4 Then
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
                Case "Stretch Yoke"
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                    cmbLYokeDepth.Enabled = True
                    cmbWaistband.Enabled = False
                    cmbHipDepth.Enabled = False
                Case "One Seam"
                    cmbLowWaist.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                Case "Cabana"
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
            End Select

            ' This runs after the style cases, so it can override them. For example, Stretch Yoke
            ' sets closure 0 above, but if LWaist is 1 the closure becomes 3 (Back Zipper) here. A
            ' new Classic style always reaches this with LWaist 1.
            If udtStyle.LWaist = 1 And udtStyle.LClosure = 0 Then
                udtStyle.LClosure = 3
                udtStyleText.LClosure = "Back Zipper"
                LClosureBtns(udtStyle.LClosure).Checked = True
            End If

            ' This decides yoke depth for every style. It therefore overrides the enable at the
            ' Stretch Yoke case and the disable in EnableSkirtStyleSettings.
            Select Case udtStyleText.LStyle
                Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
                    cmbLYokeDepth.Enabled = True
                Case Else
                    cmbLYokeDepth.Enabled = False
            End Select
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub EnableSkirtStyleSettings()
        Try
            ' The style name is reset only for a new selection, so a style being loaded keeps its
            ' stored name.
            If gbLoadStyle = False Then ResetStyleName(True)
            EnableSkirtLengthOptions(True)
            EnableLowerClosures(True)

            ' SetWaistFitOptions reads the current udtStyle.WaistFit, not the default passed to
            ' EnableWaistFit on the next line. Closure and waistline corrections therefore follow
            ' the fit in effect before this reset.
            SetWaistFitOptions()
            EnableWaistFit(True, udtDefault.WaistFit)
            EnableWaistlines(True)
            EnableHemTreatment(True)

            cmbFDartPosition.Enabled = False
            cmbBDartPosition.Enabled = False
            udtStyle.HemShape = 1
            udtStyleText.HemShape = "Straight"
            udtStyle.HemlineSweep = 1
            udtStyleText.HemlineSweep = "Straight"
            udtStyle.ULength = 0
            cmbSkirtLength.Enabled = True
            cmbHipDepth.Enabled = True
            cmbWaistband.Enabled = True
            cmbRuffleWidth.Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbPanelWidth.Enabled = False
            cmbLYokeDepth.Enabled = False
            cmbCfDrop.Enabled = True
            cmbCbDrop.Enabled = True
            cmbSsDrop.Enabled = True
            ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)
            cmbSsMove.Enabled = True
            udtSetting.SSMove = udtDefault.SSMove
            ' The stored side-seam move is scaled by udtGlobal.dUnits and rounded to
            ' udtGlobal.RoundUnits decimals for display. For example, 0.5 × 2.54 rounded to 1
            ' place shows "1.3".
            cmbSsMove.Text = Math.Round(CDbl(udtSetting.SSMove * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub SetWaistFitOptions()
        Try
            ' Fits 1 and 2 require a closure, so No Closure is disabled and a current code 0
            ' becomes 3. Any other fit allows No Closure but disallows waistline 2, which falls
            ' back to 1 (Casing).
            Select Case udtStyle.WaistFit
                Case 1, 2
                    LClosureBtns(0).Enabled = False
                    WaistBtns(2).Enabled = True

                    Select Case (udtStyle.LClosure)
                        Case 0
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                Case Else
                    LClosureBtns(0).Enabled = True
                    WaistBtns(2).Enabled = False

                    Select Case udtStyle.LWaist
                        Case 2
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Casing"
                            WaistBtns(udtStyle.LWaist).Checked = True
                    End Select
            End Select

            ' Waist ease is managed only for garment types 6 and 8. There it is disabled for fit
            ' 3. For other garment types the combo is left as it was.
            Select Case giGarmentType
                Case 6, 8
                    Select Case udtStyle.WaistFit
                        Case 3
                            cmbWaistEase.Enabled = False
                        Case Else
                            cmbWaistEase.Enabled = True
                    End Select
            End Select
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other methods, this has no Try block, so any exception reaches the caller. It
    ''' gives the waistline-side view of the rule in SetWaistFitOptions: with waistline 2 and a fit
    ''' other than 3, No Closure is disabled and a code of 0 becomes 3.
    ''' </summary>
    Friend Sub SetSkirtWaistlineOptions()
        Select Case udtStyle.LWaist
            Case 2
                Select Case udtStyle.WaistFit
                    Case 3
                        LClosureBtns(0).Enabled = True
                    Case Else
                        LClosureBtns(0).Enabled = False

                        Select Case (udtStyle.LClosure)
                            Case 0
                                udtStyle.LClosure = 3
                                udtStyleText.LClosure = "Back Zipper"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                        End Select
                End Select
            Case Else
                ' Waistlines other than 2 always allow No Closure, even if SetWaistFitOptions
                ' disabled it for fits 1 or 2.
                LClosureBtns(0).Enabled = True
        End Select
    End Sub

End Module
