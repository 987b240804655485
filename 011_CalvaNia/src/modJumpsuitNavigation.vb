' Keeps the jumpsuit option controls and the shared style records (udtStyle, udtStyleText,
' udtSetting) consistent with each other as bodice length, upper style and pant style change. Each
' routine enables or disables controls by the current selection. Where a selection becomes
' invalid, it writes the new numeric value, the matching text and the matching checked button
' together. SetJumpsuitBodiceLengthOptions ends by forcing the pant style back to Classic and
' re-running the dart enabling routines, so later pant-style logic starts from that state.
Imports DevExpress.XtraEditors

Module modJumpsuitNavigation
    ''' <summary>
    ''' Branches on udtStyle.ULength. A value outside 0–3 matches no case but still runs the shared
    ''' tail below, which resets the pant style and re-evaluates darts.
    ''' </summary>
    Friend Sub SetJumpsuitBodiceLengthOptions()
        Select Case udtStyle.ULength
            Case 0
                EnableUpperFrontWaistDarts(False)
                EnableUpperBackWaistDarts(False)
                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()
                EnableMidriffStyles(False)
                ' Pocket option 11 is not kept for length 0 (nor for length 3 below). It is reset
                ' to 0, and the text and the checked button are updated too, so the record, the
                ' text and the UI agree.
                If udtStyle.LPocket = 11 Then
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
                    LPockets(udtStyle.LPocket).Checked = True
                End If
            Case 1
                EnableUpperFrontWaistDarts(True)
                EnableUpperBackWaistDarts(True)
                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()
                EnableMidriffStyles(False)
                cmbRaiseWaistline.Enabled = False
                cmbBlousing.Enabled = True
                chkFWaistPleats.Enabled = True
                chkBWaistPleats.Enabled = True
                ' Lengths 1 and 2 need at least one front and one back waist dart. A count of 0 is
                ' raised to 1 and button 1 is checked; a count already above 0, such as 2, is left
                ' unchanged.
                If udtStyle.NumFWaistDarts = 0 Then
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(1).Checked = True
                End If
                If udtStyle.NumBWaistDarts = 0 Then
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(1).Checked = True
                End If
            Case 2
                EnableUpperFrontWaistDarts(True)
                EnableUpperBackWaistDarts(True)
                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()
                EnableMidriffStyles(True)
                ' ChangeRaiseWaistline runs before cmbRaiseWaistline is enabled, so the combo is
                ' only enabled after its value has been handled.
                ChangeRaiseWaistline()
                cmbRaiseWaistline.Enabled = True
                cmbBlousing.Enabled = False
                chkFWaistPleats.Enabled = True
                chkBWaistPleats.Enabled = True
                If udtStyle.NumFWaistDarts = 0 Then
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                End If
                If udtStyle.NumBWaistDarts = 0 Then
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                End If
            Case 3
                EnableUpperFrontWaistDarts(False)
                EnableUpperBackWaistDarts(False)
                ' Length 3 disables torso darts directly rather than by style. It clears pleats in
                ' both the checkbox and udtStyle, and forces exactly one waist dart per side, so a
                ' count of 0 or 2 both become 1.
                EnableFrontTorsoDarts(False, 1)
                EnableBackTorsoDarts(False, 1)
                EnableMidriffStyles(False)
                ChangeRaiseWaistline()
                chkFWaistPleats.Enabled = False
                chkFWaistPleats.Checked = False
                udtStyle.FWaistPleats = False
                chkBWaistPleats.Enabled = False
                chkBWaistPleats.Checked = False
                udtStyle.BWaistPleats = False
                If udtStyle.NumFWaistDarts <> 1 Then
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                End If
                If udtStyle.NumBWaistDarts <> 1 Then
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                End If
                cmbRaiseWaistline.Enabled = True
                cmbBlousing.Enabled = False
                If udtStyle.LPocket = 11 Then
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
                    LPockets(udtStyle.LPocket).Checked = True
                End If
        End Select
        ' Every path, including an unmatched length, ends here. The pant style is reset to index 1
        ' "Classic" whatever was chosen before, and then the front, back and jumpsuit dart
        ' enabling runs against the updated length and style.
        udtStyle.LStyle = 1
        udtStyleText.LStyle = "Classic"
        PantStyleBtns(udtStyle.LStyle).Checked = True
        EnableFrontDartsByStyle()
        EnableBackDartsByStyle()
        EnableJumpsuitDartsByBodiceLength()

        ' With neckline 14, upper front dart buttons 6 and 7 are disabled. If one of them is the
        ' current selection, ResetFrontDartOption moves the selection off it so a disabled option
        ' is not left selected.
        If udtStyle.FNeckline = 14 Then
            UFDartBtns(6).Enabled = False
            UFDartBtns(7).Enabled = False
            If udtStyle.FDarts = 6 Or udtStyle.FDarts = 7 Then
                ResetFrontDartOption()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enables pant style buttons 1–4 based on the upper style text first, then on bodice length.
    ''' Every branch also sets blousing to 0 in both udtSetting and the combo text.
    ''' </summary>
    Friend Sub EnableJumpsuitPantStyles()
        Select Case udtStyleText.UStyle
            ' For these three upper styles, all four pant styles are disabled and the style is
            ' pinned to Classic, with the raise-waistline and blousing combos off.
            Case "Overalls", "Coveralls", "Straight Arm"
                PantStyleBtns(1).Enabled = False
                PantStyleBtns(2).Enabled = False
                PantStyleBtns(3).Enabled = False
                PantStyleBtns(4).Enabled = False

                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Classic"
                PantStyleBtns(udtStyle.LStyle).Checked = True
                cmbRaiseWaistline.Enabled = False
                cmbBlousing.Enabled = False
                udtSetting.Blousing = 0
                cmbBlousing.Text = "0"
            Case Else
                Select Case udtStyle.ULength
                    Case 0
                        PantStyleBtns(1).Enabled = True
                        PantStyleBtns(2).Enabled = False
                        PantStyleBtns(3).Enabled = False
                        PantStyleBtns(4).Enabled = True
                        ' Length 0 allows styles 1 and 4, so a current 2 or 3 falls back to
                        ' Classic.
                        If udtStyle.LStyle = 2 Or udtStyle.LStyle = 3 Then
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            PantStyleBtns(udtStyle.LStyle).Checked = True
                        End If
                        ' Front dart values 8, 9 or 12 force style 2 "Princess" and disable
                        ' buttons 1 and 4. For example, FDarts 9 with LStyle 4 ends as LStyle 2.
                        Select Case udtStyle.FDarts
                            Case 8 To 9, 12
                                PantStyleBtns(1).Enabled = False
                                PantStyleBtns(4).Enabled = False
                                udtStyle.LStyle = 2
                                udtStyleText.LStyle = "Princess"
                                PantStyleBtns(udtStyle.LStyle).Checked = True
                        End Select
                        ' Back dart values 5–7 also force Princess, but they leave the button
                        ' enable states set above unchanged.
                        Select Case udtStyle.BDarts
                            Case 5 To 7
                                udtStyle.LStyle = 2
                                udtStyleText.LStyle = "Princess"
                                PantStyleBtns(udtStyle.LStyle).Checked = True
                        End Select
                        cmbRaiseWaistline.Enabled = False
                        cmbBlousing.Enabled = False
                        udtSetting.Blousing = 0
                        cmbBlousing.Text = "0"
                    ' Lengths 1 and 2 allow styles 1, 2 and 4, so only a current 3 falls back to
                    ' Classic.
                    Case 1, 2
                        PantStyleBtns(1).Enabled = True
                        PantStyleBtns(2).Enabled = True
                        PantStyleBtns(3).Enabled = False
                        PantStyleBtns(4).Enabled = True
                        If udtStyle.LStyle = 3 Then
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            PantStyleBtns(udtStyle.LStyle).Checked = True
                        End If
                        cmbRaiseWaistline.Enabled = True
                        cmbBlousing.Enabled = False
                        udtSetting.Blousing = 0
                        cmbBlousing.Text = "0"
                    ' Length 3 allows styles 1 and 3, so a current 2 or 4 falls back to Classic.
                    Case 3
                        PantStyleBtns(1).Enabled = True
                        PantStyleBtns(2).Enabled = False
                        PantStyleBtns(3).Enabled = True
                        PantStyleBtns(4).Enabled = False
                        If udtStyle.LStyle = 2 Or udtStyle.LStyle = 4 Then
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            PantStyleBtns(udtStyle.LStyle).Checked = True
                        End If
                        cmbRaiseWaistline.Enabled = True
                        cmbBlousing.Enabled = False
                        udtSetting.Blousing = 0
                        cmbBlousing.Text = "0"
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Selects by the text of udtStyleText.LStyle, not by the number, so callers must keep that
    ''' text in step with udtStyle.LStyle. Text matching no case changes nothing.
    ''' </summary>
    Friend Sub SetJumpsuitPantsOptions()
        Select Case udtStyleText.LStyle
            Case "Classic"
                ' For Classic, waist darts are enabled only for lengths 1 and 2; other lengths
                ' leave the current waist dart enable state untouched here.
                Select Case udtStyle.ULength
                    Case 1, 2
                        EnableUpperFrontWaistDarts(True)
                        EnableUpperBackWaistDarts(True)
                End Select
                EnablePantsCrotchCut(True)
                EnablePantsLegStyle(True)
                SetPantLegStyleByInseam()
                SetPantHemlinesByLegStyle()
            Case "Princess"
                EnablePantsCrotchCut(True)
                EnableUpperFrontWaistDarts(False)
                EnableUpperBackWaistDarts(False)
                SetPantLegStyleByInseam()
                SetPantHemlinesByLegStyle()
            ' For Gathered, leg style and crotch cut are disabled and leg style is fixed at 1
            ' "Slim Cut". Of the hem and knee controls, only the length combo stays editable.
            Case "Gathered"
                EnablePantsLegStyle(False)
                EnablePantsCrotchCut(False)
                EnableUpperFrontWaistDarts(False)
                EnableUpperBackWaistDarts(False)
                SetPantHemlinesByLegStyle()
                udtStyle.PantLegStyle = 1
                udtStyleText.PantLegStyle = "Slim Cut"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                cmbLength.Enabled = True
                cmbHemCir.Enabled = False
                cmbPantHemMove.Enabled = False
                cmbKneeWidth.Enabled = False
            Case "Culottes"
                ' For Culottes, upper waist darts are enabled only for length 1; every other
                ' length disables them.
                Select Case udtStyle.ULength
                    Case 1
                        EnableUpperFrontWaistDarts(True)
                        EnableUpperBackWaistDarts(True)
                    Case Else
                        EnableUpperFrontWaistDarts(False)
                        EnableUpperBackWaistDarts(False)
                End Select
                EnablePantsLegStyle(False)
                EnablePantsCrotchCut(False)
                SetPantHemlinesByLegStyle()
                cmbLength.Enabled = True
                cmbHemCir.Enabled = False
                cmbPantHemMove.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbPantFlare.Enabled = True
                ' A flare of 0 is replaced with 5 before display, so the combo never opens empty
                ' at zero.
                If udtSetting.PantFlare = 0 Then udtSetting.PantFlare = 5
                ' The displayed value is the stored flare times udtGlobal.dUnits, rounded by CInt
                ' to the nearest whole number with ties to even. For example, 5 with a factor of 2
                ' shows "10".
                cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
        End Select
    End Sub

End Module
