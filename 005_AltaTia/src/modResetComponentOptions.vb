''' <summary>
''' Resets individual style options (style name, darts, necklines, closures, collar, sleeve) to
''' defaults by writing numeric codes into udtStyle and matching display text into udtStyleText,
''' keeping the two in step. When udtGlobal.InterfaceStyle is 1, each reset also checks the option
''' button whose array index equals the new code, so each button array needs an entry at that index.
''' Several resets depend on other options already set, such as the upper style, collar or neckline.
''' The collar, sleeve and back closure resets respect gbLoadStyle so that values from a loaded
''' style are kept.
''' </summary>
Module modResetComponentOptions

    Friend Sub ResetStyleName(bEnabled As Boolean)
        ' True clears the name and description and hides the status item; False shows the current
        ' name with a label prefix.
        If bEnabled Then
            udtStyle.StyleName = ""
            udtStyle.Description = ""
            frmMain.sbStyleName.Caption = udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub
    Friend Sub ResetFrontDartOption()
        ' A Twist style gets dart code 4; every other style gets 0.
        Select Case udtStyleText.UStyle
            Case "Twist"
                udtStyle.FDarts = 4
                udtStyleText.FDarts = "Center"
            Case Else
                udtStyle.FDarts = 0
                udtStyleText.FDarts = "No Darts"
        End Select
        If udtGlobal.InterfaceStyle = 1 Then UFDartBtns(udtStyle.FDarts).Checked = True
    End Sub
    Friend Sub ResetBackDartOption()
        udtStyle.BDarts = 0
        udtStyleText.BDarts = "No Darts"
        If udtGlobal.InterfaceStyle = 1 Then UBDartBtns(udtStyle.BDarts).Checked = True

    End Sub
    ''' <summary>
    ''' Sets the front neckline to Jewel (code 1), then refreshes the neck shape and front neck
    ''' depth, so the neckline code must already be set when ChangeFrontNeckDepth runs.
    ''' </summary>
    Friend Sub ResetFrontNecklineOption()
        Select Case udtStyleText.UStyle
            Case Is = "Sundress"
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                FNeckBtns(udtStyle.FNeckline).Checked = True
            Case Else
                ' Closure codes 11 to 14 each need one particular front neckline (see
                ' ResetFrontClosureOption), so resetting the neckline drops them back to Single
                ' Breasted.
                Select Case udtStyle.UClosure
                    Case Is = 11, 12, 13, 14
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                        UClosureBtns(udtStyle.UClosure).Checked = True
                End Select
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                FNeckBtns(udtStyle.FNeckline).Checked = True
                AllFormSettings.ResetNeckShape()
        End Select

        If giGarmentType <> 13 And giGarmentType <> 14 And udtGlobal.InterfaceStyle = 1 Then FNeckBtns(udtStyle.FNeckline).Checked = True
        Call ChangeFrontNeckDepth()
    End Sub
    Friend Sub ResetBackNecklineOption()

        ' The back neckline always returns to Jewel (code 1) before the back neck depth is
        ' recalculated.
        udtStyle.BNeckline = 1
        udtStyleText.BNeckline = "Jewel"
        If udtGlobal.InterfaceStyle = 1 And giGarmentType <> 13 Then BNeckBtns(udtStyle.BNeckline).Checked = True
        Call ChangeBackNeckDepth()
    End Sub

    ''' <summary>
    ''' Applies four passes in order, each able to override the one before: a default from the upper
    ''' style name, then the collar, then limits from the front neckline, then removal of closures
    ''' 11 to 14 without their matching neckline. For example, Dress Shirt sets code 8, and with
    ''' front neckline 11 that becomes 1. Any exception goes to GeneralError with this method's
    ''' name.
    ''' </summary>
    Friend Sub ResetFrontClosureOption()
        Try
            Select Case udtStyleText.UStyle
                Case "Dress Shirt"
                    udtStyle.UClosure = 8
                    udtStyleText.UClosure = "Button Placket"
                    If udtGlobal.InterfaceStyle = 1 Then cmbButton.Enabled = True
                Case "Deco", "Puzzle", "Leotard", "Ballerina", "Peasant", "Shrug", "Bolero Vest", "Scarf Wrap", "Wrap", "Bolero", "Hoodie", "Hooded Wrap", "Pleated", "Criss Cross", "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                Case "Skirted Leotard", "Ribbing Inset"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                Case "Classic Vest", "Formal Vest", "Vest", "Pinafore", "Pinafore Vest", "Tail Coat", "Peplum"
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Single Breasted"
                Case "Bodysuit"
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"
            End Select

            ' Collars 10 and 33 force a front zipper; collars 3, 9, 11, 20 and 40 force no
            ' closure, whatever the style chose.
            Select Case udtStyle.CollarStyle
                Case 10, 33
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"
                Case 3, 9, 11, 20, 40
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
            End Select

            ' Each group of neckline codes lists closures it cannot use and falls back to Single
            ' Breasted; necklines 8, 20, 24 and 25 allow no closure at all.
            Select Case udtStyle.FNeckline
                Case 11, 12
                    Select Case udtStyle.UClosure
                        Case 0, 5, 7, 8
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                Case 9, 10, 18, 19, 34
                    Select Case udtStyle.UClosure
                        Case 2, 7, 8
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                Case 3, 5, 7, 15, 16, 17, 26, 27, 28
                    If udtStyle.UClosure = 7 Or udtStyle.UClosure = 8 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case 8, 20, 24, 25
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
            End Select
            ' Closure 13 stays only with neckline 13, 12 with 30, 11 with 29, and 14 with 14;
            ' otherwise it becomes Single Breasted.
            Select Case udtStyle.UClosure
                Case 13
                    If udtStyle.FNeckline <> 13 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case 12
                    If udtStyle.FNeckline <> 30 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                    Exit Select
                Case 11
                    If udtStyle.FNeckline <> 29 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                    Exit Select
                Case 14
                    If udtStyle.FNeckline <> 14 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
            End Select

            ' The lower closure copies the final upper closure, code and text alike.
            udtStyle.LClosure = udtStyle.UClosure
            udtStyleText.LClosure = udtStyleText.UClosure
            ' Only these codes check a closure button; other codes, including 4 and 6, leave the
            ' buttons as they are.
            Select Case udtStyle.UClosure
                Case 0, 1, 2, 3, 5, 7, 8, 17
                    If udtGlobal.InterfaceStyle = 1 Then UClosureBtns(udtStyle.UClosure).Checked = True
                Case 4, 6
            End Select

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub ResetBackClosureOption()
        ' While a style is loading, the loaded back closure is kept, but the neckline and Skirted
        ' Leotard rules below still force Back Zipper.
        If gbLoadStyle = False Then
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"
        End If

        Select Case udtStyle.BNeckline
            Case 7, 14
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
        End Select

        If udtStyleText.UStyle = "Skirted Leotard" Then
            udtStyle.BClosure = 1
            udtStyleText.BClosure = "Back Zipper"
        End If
        If udtGlobal.InterfaceStyle = 1 Then BClosureBtns(udtStyle.BClosure).Checked = True
    End Sub

    Friend Sub ResetCollarOption()
        ' While a style is loading, the loaded collar is kept and the buttons are left alone.
        If gbLoadStyle = False Then
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            If udtGlobal.InterfaceStyle = 1 Then CollarBtns(udtStyle.CollarStyle).Checked = True
        End If
    End Sub


    Friend Sub ResetSleeveOption()
        ' The cap difference is cleared together with the sleeve, and only when no style is
        ' loading.
        If gbLoadStyle = False Then
            gdCapDiff = 0
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            If udtGlobal.InterfaceStyle = 1 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
        End If
    End Sub
End Module
