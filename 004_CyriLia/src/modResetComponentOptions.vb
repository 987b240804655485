Imports DevExpress.XtraBars

Module modResetComponentOptions

    Friend Sub ResetStyleName(ByVal bEnabled As Boolean)

        If bEnabled Then
            ' The name is cleared before the caption copies it, so the caption is blank.
            udtStyle.StyleName = ""
            udtStyle.Description = ""

            'Adust the style name entry
            frmMain.sbStyleName.Caption = udtStyle.StyleName
            frmMain.sbStyleName.Visibility = BarItemVisibility.Never

        Else
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName 'Restore name on successful completion
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always

        End If

    End Sub

    Friend Sub ResetFrontDartOption()

        udtStyle.FDarts = 0
        udtStyleText.FDarts = "No Styleline"
        ' Only the text changes; the value stays 0.
        If giGarmentType = 12 Then 'Swimwear
            udtStyleText.FDarts = "None"
        End If
        ' The button index is the option value, so value 0 checks the first button.
        If UFDartBtns(udtStyle.FDarts) IsNot Nothing And udtGlobal.InterfaceStyle = 1 Then UFDartBtns(udtStyle.FDarts).Checked = True

    End Sub

    Friend Sub ResetBackDartOption()
        udtStyle.BDarts = 0
        udtStyleText.BDarts = "No Styleline"
        If giGarmentType = 12 Then 'Swimwear
            udtStyleText.BDarts = "None"
        End If
        If UBDartBtns(udtStyle.BDarts) IsNot Nothing And udtGlobal.InterfaceStyle = 1 Then UBDartBtns(udtStyle.BDarts).Checked = True

    End Sub

    Friend Sub ResetFrontNecklineOption()
        'Occurse with collar initiation and bodice mod
        Select Case udtStyleText.BodiceStyle

            Case "Spaghetti Strap"
                udtStyle.FNeckline = 3
                udtStyleText.FNeckline = "Scoop"

            Case Else
                Select Case udtStyle.UClosure

                'If the garment closure is an ornament (pocket, L/C) then reset to Single Breasted
                    Case 11, 12, 13, 14
                        ' The closure is reset here, before the neckline is set, so a pocket or
                        ' L/C closure never stays with the new neckline.
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                        If udtGlobal.InterfaceStyle = 1 Then UClosureBtns(udtStyle.UClosure).Checked = True

                End Select

                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"

                If udtGlobal.InterfaceStyle = 1 Then ResetNeckShape()

        End Select

        If FNeckBtns(udtStyle.FNeckline) IsNot Nothing And udtGlobal.InterfaceStyle = 1 Then FNeckBtns(udtStyle.FNeckline).Checked = True
        ' The neck depth is recalculated for the neckline set here, so a depth kept from the last
        ' neckline does not deepen the Jewel.
        Call ChangeFrontNeckDepth()

    End Sub

    Friend Sub ResetBackNecklineOption()

        Select Case udtStyleText.BodiceStyle

            Case "Spaghetti Strap"
                udtStyle.BNeckline = 2
                udtStyleText.BNeckline = "Scoop"

            Case Else
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"

        End Select

        If BNeckBtns(udtStyle.BNeckline) IsNot Nothing And udtGlobal.InterfaceStyle = 1 Then BNeckBtns(udtStyle.BNeckline).Checked = True
        ' As for the front, the depth kept from the last back neckline must not deepen the Jewel.
        Call ChangeBackNeckDepth()

    End Sub

    Friend Sub ResetFrontClosureOption()
        'Called when Bodice or Collar changes are made

        'For Collars
        Select Case udtStyle.CollarStyle
            Case 33 'Turtleneck
                udtStyle.UClosure = 2
                udtStyleText.UClosure = "Front Zipper"
        End Select

        'For Bodice Types
        Select Case udtStyleText.UStyle

            Case "Warm Up", "Dolman", "Bodysuit"
                udtStyle.UClosure = 2
                udtStyleText.UClosure = "Front Zipper"

        End Select

        'For Necklines
        Select Case udtStyle.FNeckline
           Case 10, 11, 12, 100 'Cowl, Wide Flat Silk Tie, Wide Flat Ribbon Tie
            ' Neckline rules run last, so they override closures set above from the collar or
            ' bodice.
            Select Case udtStyle.UClosure

                Case 0 'Closures affected by Tie
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Single Breasted"

            End Select

        Case 2, 4, 5, 7, 8, 16, 21, 27, 28
            Select Case udtStyle.UClosure
                Case 22, 21

                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Single Breasted"

            End Select

        Case 22, 23, 25, 26 'Scalloped, Straight Slant, Special Round, "Keyhole Scoop"

            'If the garment closure is an ornament then disable closure options
            udtStyle.UClosure = 0
            udtStyleText.UClosure = "No Closure"

        End Select

        ' The lower closure copies the upper only after every override above, so both always
        ' match.
        udtStyle.LClosure = udtStyle.UClosure
        udtStyleText.LClosure = udtStyleText.UClosure

        'Set the button of closure style
        Select Case udtStyle.UClosure

            ' Other closure values leave the buttons untouched.
            Case 0, 1, 2, 3, 7
                If udtGlobal.InterfaceStyle = 1 Then UClosureBtns(udtStyle.UClosure).Checked = True

        End Select

    End Sub

    Friend Sub ResetCollarOption()

        'No collar
        If Not gbLoadStyle Then
            ' Skipped while a style is loading, so the loaded collar is kept.
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            If udtGlobal.InterfaceStyle = 1 Then CollarBtns(udtStyle.CollarStyle).Checked = True
        End If

    End Sub

    Friend Sub ResetSleeveOption()

        'No sleeve
        If Not gbLoadStyle Then
            ' The cap difference is cleared along with the sleeve.
            gdCapDiff = 0
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            If udtGlobal.InterfaceStyle = 1 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
        End If

    End Sub

End Module
