' Sets which neckline and lapel controls on the style form are enabled, based on the numeric codes
' and style name held in modStructures.udtStyle and udtStyleText. EnableNecklineCombos makes three
' Select Case passes in a fixed order: front neckline, then back neckline, then style name. Each
' later pass overwrites the Enabled states the earlier one set, so the style name has the final
' say. EnableLapelStyles sets the peak-depth combo and the notch buttons from the lapel style, and
' for a shawl lapel it also writes the notch shape back into the style data.
Partial Module modNecklineNavigation

    Friend Sub EnableNecklineCombos()

        With modStructures.udtStyle
            ' The front neckline pass sets the depth, width, point and split combos and calls
            ' ResetNeckPoint with True only where the point combo is being enabled.
            Select Case .FNeckline
            Case 22
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckSplit.Enabled = False
                ' While the width combo is disabled, the stored width and its displayed text are
                ' both set to zero so that they agree.
                modStructures.udtSetting.NeckWidth = 0.0#
                cmbNeckWidth.Text = "0"

            Case 29
                ResetNeckPoint(True)
                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckSplit.Enabled = True

            Case 14
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = True

            Case 13
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = True
                cmbNeckSplit.Enabled = True

            Case 20, 21
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False
                modStructures.udtSetting.NeckWidth = 0.0#
                cmbNeckWidth.Text = "0"

            Case 4, 7, 15, 23
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                ' Only this group of front codes changes the back-depth combo, and the
                ' back-neckline pass below can re-enable it. For example, FNeckline 7 with
                ' BNeckline 7 ends with back depth enabled.
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case Else
                ResetNeckPoint(True)
                cmbFNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
                cmbNeckSplit.Enabled = True
            End Select

            ' The back-neckline pass only ever enables the back-depth combo. If no earlier rule
            ' disabled it, the combo keeps whatever state it had from the previous call.
            Select Case .BNeckline
            Case 1, 2, 3,
                  5, 6, 7,
                  14, 16
                cmbBNeckDepth.Enabled = True
            End Select

            ' The style-name pass runs last and overrides both earlier passes for the listed
            ' styles. A style name not listed here leaves the neckline-based states as they are.
            Select Case udtStyleText.UStyle
            Case "Bustier", "Sundress",
                  "Corset 1", "Corset 2", "Corset 4", "Corset 6"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Corset 3", "Corset 5"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Victorian", "Strapped"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Criss Cross", "Wrap Dress"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "One Shoulder"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Warm Up", "Off Shoulder", "Inset Yoke", "Scarf Wrap", "Tie Top", "Bib Top", "Shrug",
                  "Overalls", "Pleated", "Bias Cut Slip", "Hoodie", "Hooded Wrap", "Strapless", "Chemise",
                  "Bolero Vest", "Bolero", "Kimono Robe", "Twist", "Peasant", "Empire Sundress", "Camisole",
                  "Empire Peasant", "Belted",
                  "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False
            End Select
        End With

    End Sub
    ''' <summary>
    ''' The peak-depth combo is enabled only for lapel style 2. Notch buttons 1 and 2 are enabled
    ''' for every style except 3.
    ''' </summary>
    Friend Sub EnableLapelStyles()

        With modStructures.udtStyle
            Select Case .LapelStyle
            Case 2      'Peaked
                cmbPeakDepth.Enabled = True
                CollarNotchBtns(1).Enabled = True
                CollarNotchBtns(2).Enabled = True
            Case 3      'Shawl
                cmbPeakDepth.Enabled = False
                CollarNotchBtns(1).Enabled = False
                CollarNotchBtns(2).Enabled = False
                ' A shawl lapel forces notch shape 1. The numeric shape and its text are kept in
                ' step, and the matching button is checked because CollarNotchBtns is indexed by
                ' the shape number.
                .NotchShape = 1
                modStructures.udtStyleText.NotchShape = "Straight"
                CollarNotchBtns(.NotchShape).Checked = True
            ' Any lapel code other than 2 or 3 takes this branch.
            Case Else      'notch
                cmbPeakDepth.Enabled = False
                CollarNotchBtns(1).Enabled = True
                CollarNotchBtns(2).Enabled = True
            End Select
        End With

    End Sub

End Module
