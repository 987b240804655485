''' <summary>
''' Sets which jumpsuit pant controls are enabled and which pant options are selected, based on the
''' current upper and lower style choices. EnableJumpsuitPantStyles works from the upper style and
''' garment length. It limits the pant style buttons and forces LStyle back to 1 ("Classic") when
''' the current choice is not allowed. SetJumpsuitPantsOptions works from the resulting LStyle text
''' to switch darts, crotch cut, leg style and hem controls. Each numeric value in udtStyle is kept
''' in step with its text in udtStyleText, and the button at that numeric index in the matching
''' button array is checked.
''' </summary>
Module modJumpsuitNavigation
    '******* Jumpsuit Routines
    ' Handle General Jumpsuit Settings (Pants), Garment Lengths, and Labels for Pant Style

    'Resources:
    '   Pants-Jumpsuit - based directives found in 1Pants_1Input.xls; 5Bodice_Sleeves.xls

    '0000000000000000000000000000000000000000000000000000000000000000000000000000000

    Friend Sub SetJumpsuitPantsOptions()

        ' The match is on the text value, so an LStyle text outside these four cases leaves every
        ' control unchanged.
        Select Case udtStyleText.LStyle
            Case "Classic"
                EnableUpperFrontWaistDarts(True)
                EnableUpperBackWaistDarts(True)
                EnablePantsCrotchCut(True)
                EnablePantsLegStyle(True)
                ' Classic and Princess both choose the leg style by inseam before setting hemlines
                ' by leg style.
                SetPantLegStyleByInseam()
                SetPantHemlinesByLegStyle()

            ' Princess never calls EnablePantsLegStyle, so the leg style controls keep whatever
            ' enabled state they already had.
            Case "Princess"
                ' *** Changed from Princess Cut - 6/27/13
                EnablePantsCrotchCut(True)
                EnableUpperFrontWaistDarts(False)   ' Added 7/23/13
                EnableUpperBackWaistDarts(False)
                SetPantLegStyleByInseam()
                SetPantHemlinesByLegStyle()

            Case "Gathered"
                EnablePantsLegStyle(False)
                EnablePantsCrotchCut(False)
                EnableUpperFrontWaistDarts(False)   ' Added 7/23/13
                EnableUpperBackWaistDarts(False)

                ' This runs before PantLegStyle is forced to 1 below, so it sees the leg style
                ' that was selected before this call.
                SetPantHemlinesByLegStyle()

                ' Set to a slim cut and required defaults
                udtStyle.PantLegStyle = 1
                udtStyleText.PantLegStyle = "Slim Cut"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                cmbLength.Enabled = True
                cmbHemCir.Enabled = False
                cmbKneeWidth.Enabled = False

            ' Culottes leaves both dart settings untouched.
            Case "Culottes"    ' Culottes
                EnablePantsLegStyle(False)
                EnablePantsCrotchCut(False)
                SetPantHemlinesByLegStyle()
                cmbLength.Enabled = True
                cmbHemCir.Enabled = False
                cmbKneeWidth.Enabled = False

                cmbPantFlare.Enabled = True
                ' A zero flare is replaced by 5 before display. The shown text is PantFlare times
                ' dUnits rounded by CInt, which rounds halves to even: with dUnits of 2.5, 5 gives
                ' 12.5 and shows as "12".
                If udtSetting.PantFlare = 0 Then udtSetting.PantFlare = 5
                cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the pant controls consistent with the upper style, and for other upper styles with the
    ''' garment length as well. Any LStyle or leg style that is no longer allowed is reset to a
    ''' permitted value.
    ''' </summary>
    Friend Sub EnableJumpsuitPantStyles()
        Select Case udtStyleText.UStyle
            Case "Bodysuit"
                AllFormSettings.EnableLeotardLegStyle(False)
                EnablePantsCrotchCut(True)
                EnableLengthOptions(True)
                EnablePantsLegStyle(True)   ' Enable All Leg Styles

                ' All four pant style buttons are disabled, but button 1 is still checked below,
                ' so Classic is selected without the user being able to change it.
                PantStyleBtns(1).Enabled = False
                PantStyleBtns(2).Enabled = False
                PantStyleBtns(3).Enabled = False
                PantStyleBtns(4).Enabled = False

                udtStyle.LStyle = 1    ' Classic Fit
                udtStyleText.LStyle = "Classic"
                PantStyleBtns(udtStyle.LStyle).Checked = True

                PantLegStyleBtns(2).Enabled = False ' Gathered Leg
                PantLegStyleBtns(4).Enabled = False ' Culotte
                PantLegStyleBtns(5).Enabled = False ' Panniered

                ' Leg styles 2, 4 and 5 were just disabled, so a current selection among them is
                ' moved to 1 so that no disabled option stays selected.
                Select Case udtStyle.PantLegStyle
                    Case 2, 4, 5
                        udtStyle.PantLegStyle = 1   ' Slim
                        udtStyleText.PantLegStyle = "Slim Cut"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select

            Case "Leotard", "Skirted Leotard"
                EnablePantsHemlines(False)
                AllFormSettings.EnableLeotardLegStyle(True)
                EnablePantsCrotchCut(False)
                EnableLengthOptions(False)
                EnablePantsLegStyle(False)

                If udtStyleText.UStyle = "Skirted Leotard" Then
                    ' Skirted Leotard also disables leg cut button 6. A "Flounced" selection is
                    ' then reset to button 1, "Hip Cut".
                    LeotardLegCutBtns(6).Enabled = False
                    ' If Flounced Leg selected, Reset to Hip Cut
                    If udtStyleText.LeotardLegStyle = "Flounced" Then
                        udtStyle.LeotardLegStyle = 1
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                        LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
                    End If
                End If

                PantStyleBtns(1).Enabled = False
                PantStyleBtns(2).Enabled = False
                PantStyleBtns(3).Enabled = False
                PantStyleBtns(4).Enabled = False
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Classic"
                PantStyleBtns(udtStyle.LStyle).Checked = True

                ' *** Leotard Options
                chkPantGusset.Enabled = False
                cmbLength.Enabled = False
                cmbCrotchEase.Enabled = False
                ' Of the leotard measurement controls set here, crotch width is the only one left
                ' enabled.
                cmbCrotchWidth.Enabled = True
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbHemCir.Enabled = False

            ' Overalls locks the pant style the same way as Bodysuit, but leaves every leg style
            ' button as EnablePantsLegStyle(True) set it.
            Case "Overalls"
                AllFormSettings.EnableLeotardLegStyle(False)
                EnablePantsCrotchCut(True)
                EnableLengthOptions(True)
                EnablePantsLegStyle(True)
                PantStyleBtns(1).Enabled = False
                PantStyleBtns(2).Enabled = False
                PantStyleBtns(3).Enabled = False
                PantStyleBtns(4).Enabled = False
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Classic"
                PantStyleBtns(udtStyle.LStyle).Checked = True

            Case Else
                AllFormSettings.EnableLeotardLegStyle(False)
                EnablePantsCrotchCut(True)
                EnableLengthOptions(True)
                EnablePantsLegStyle(True)
                ' Only lengths 0, 1 and 3 are handled. Any other ULength leaves the pant style
                ' buttons, waistline and blousing controls as they were.
                Select Case udtStyle.ULength
                    Case 0      ' Brief
                        PantStyleBtns(1).Enabled = True
                        PantStyleBtns(2).Enabled = False
                        PantStyleBtns(3).Enabled = False
                        PantStyleBtns(4).Enabled = True

                        ' Styles 2 and 3 are disabled for a brief and fall back to 1. The dart
                        ' checks below run afterwards, so an FDarts or BDarts value of 1 or 2
                        ' still ends with LStyle 2.
                        If udtStyle.LStyle = 2 Or udtStyle.LStyle = 3 Then
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            PantStyleBtns(udtStyle.LStyle).Checked = True
                        End If

                        ' *** Changed to: Both Darts Open, Not Both Darts Closed - 6/27/13
                        Select Case udtStyle.FDarts
                            Case 1, 2
                                udtStyle.LStyle = 2
                                udtStyleText.LStyle = "Princess"
                                PantStyleBtns(udtStyle.LStyle).Checked = True
                        End Select

                        Select Case udtStyle.BDarts
                            Case 1, 2
                                udtStyle.LStyle = 2
                                udtStyleText.LStyle = "Princess"
                                PantStyleBtns(udtStyle.LStyle).Checked = True
                        End Select

                        cmbRaiseWaistline.Enabled = False

                        cmbBlousing.Enabled = False
                        ' The setting and the combo text are both zeroed so the stored value and
                        ' the displayed value agree.
                        udtSetting.Blousing = 0 ' *** No Blousing in a brief
                        cmbBlousing.Text = "0"

                    Case 1      ' Knee
                        PantStyleBtns(1).Enabled = True
                        PantStyleBtns(2).Enabled = True
                        PantStyleBtns(3).Enabled = False
                        PantStyleBtns(4).Enabled = True

                        ' At knee length only style 3 is disabled, so only LStyle 3 needs
                        ' resetting.
                        If udtStyle.LStyle = 3 Then
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            PantStyleBtns(udtStyle.LStyle).Checked = True
                        End If

                        cmbRaiseWaistline.Enabled = False
                        cmbBlousing.Enabled = True

                    Case 3      ' Capri
                        PantStyleBtns(1).Enabled = True
                        PantStyleBtns(2).Enabled = False
                        PantStyleBtns(3).Enabled = True
                        PantStyleBtns(4).Enabled = False

                        ' Capri disables styles 2 and 4, so either one falls back to 1. Capri is
                        ' the only handled length that enables the raise-waistline control.
                        If udtStyle.LStyle = 2 Or udtStyle.LStyle = 4 Then
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            PantStyleBtns(udtStyle.LStyle).Checked = True
                        End If

                        cmbRaiseWaistline.Enabled = True
                        cmbBlousing.Enabled = False
                End Select

        End Select
    End Sub

End Module
