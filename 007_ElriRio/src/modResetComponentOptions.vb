' Restores garment style options to default codes after a choice changes, based on the current
' style and the options already set. Each procedure writes a numeric code into udtStyle and a
' matching label into udtStyleText, and checks the button at that code's index when
' udtGlobal.InterfaceStyle is 1. Several resets read fields that other resets write: the front
' dart and front closure rules read FNeckline, and the back closure rules read BDarts and
' BNeckline. Calling the neckline and dart resets before the closure resets lets the closure rules
' see the new values. Errors go to GeneralError along with the procedure name.
Imports DevExpress.XtraEditors

Module modResetComponentOptions

    ''' <summary>
    ''' When bEnabled is True the name and description are cleared and the status bar item is
    ''' hidden, with its caption taken from the cleared name. Otherwise the item is shown with the
    ''' current name after the "Style Name: " prefix.
    ''' </summary>
    Friend Sub ResetStyleName(ByVal bEnabled As Boolean)
        'PURPOSE: Reset the Visibility of the Style Name Property

        If bEnabled = True Then
            udtStyle.StyleName = ""
            udtStyle.Description = ""
            frmMain.sbStyleName.Caption = udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' The style choice comes first and gives Twist code 7 and neckline codes 24 or 25 code 6, with
    ''' everything else getting 0. The panel checks after it can then override that result.
    ''' </summary>
    Friend Sub ResetFrontDartOption()
        Try
            Select Case udtStyleText.UStyle
                Case "Twist"
                    udtStyle.FDarts = 7
                    udtStyleText.FDarts = "Center"

                Case Else
                    Select Case udtStyle.FNeckline
                        Case 24, 25
                            udtStyle.FDarts = 6
                            udtStyleText.FDarts = "Neckline"

                        Case Else
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
            End Select

            ' These checks run last, so they win over the style choice. For example, a Twist with
            ' PanelStyle 1 ends at 8 rather than 7. PanelStyle 2 only forces 8 when InsetPanel is
            ' also 1.
            If udtStyle.PanelStyle = 2 And udtStyle.InsetPanel = 1 Then
                udtStyle.FDarts = 8
                udtStyleText.FDarts = "Shoulder Princess"
            End If

            If udtStyle.PanelStyle = 1 Then
                udtStyle.FDarts = 8
                udtStyleText.FDarts = "Shoulder Princess"
            End If

            ' The dart code is used directly as an index into UFDartBtns, so each code assigned
            ' above needs a button at that position.
            If udtGlobal.InterfaceStyle = 1 Then UFDartBtns(udtStyle.FDarts).Checked = True
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back darts have no style-dependent rule and always return to code 0.
    ''' </summary>
    Friend Sub ResetBackDartOption()
        udtStyle.BDarts = 0
        udtStyleText.BDarts = "No Darts"
        If udtGlobal.InterfaceStyle = 1 Then UBDartBtns(udtStyle.BDarts).Checked = True
    End Sub

    ''' <summary>
    ''' Twist and Off Shoulder force one fixed neckline each. Sundress and Strapped keep the current
    ''' neckline if it is in their allowed set and otherwise fall back to 22 or 2.
    ''' </summary>
    Friend Sub ResetFrontNecklineOption()
        Try
            Select Case udtStyleText.UStyle
                Case "Twist"
                    udtStyle.FNeckline = 3
                    udtStyleText.FNeckline = "Straight Vee"

                Case "Sundress"

                    Select Case udtStyle.FNeckline
                        Case 22
                        Case Else
                            udtStyle.FNeckline = 22
                            udtStyleText.FNeckline = "Straight"
                    End Select

                Case "Off Shoulder"
                    udtStyle.FNeckline = 2
                    udtStyleText.FNeckline = "Scoop"

                Case "Strapped"

                    Select Case udtStyle.FNeckline
                        Case 2, 3, 4, 5, 6, 17, 19, 22, 26
                        Case Else
                            udtStyle.FNeckline = 2
                            udtStyleText.FNeckline = "Scoop"
                    End Select

                Case Else

                    ' Closure codes 10 to 13 are tied to specific necklines, and none of those is
                    ' Jewel, so the closure drops to Single Breasted before the neckline becomes
                    ' 1. This button check does not depend on InterfaceStyle.
                    Select Case udtStyle.UClosure
                        Case 10, 11, 12, 13
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                    End Select

                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    ResetNeckShape()
            End Select

            If udtGlobal.InterfaceStyle = 1 Then FNeckBtns(udtStyle.FNeckline).Checked = True
            ' Runs after FNeckline is final, so it works from the new neckline code.
            ChangeFrontNeckDepth()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub ResetBackNecklineOption()
        Try
            Select Case udtStyleText.UStyle
                ' Strapped and Off Shoulder get Scoop at the back; every other style gets Jewel.
                Case "Strapped", "Off Shoulder"
                    udtStyle.BNeckline = 2
                    udtStyleText.BNeckline = "Scoop"

                Case Else
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
            End Select

            If udtGlobal.InterfaceStyle = 1 Then BNeckBtns(udtStyle.BNeckline).Checked = True
            ChangeBackNeckDepth()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each rule below can overwrite the previous one, so their order decides the result. For
    ''' example, Peplum sets 3, a CollarStyle of 33 then makes it 2, and an FNeckline of 8 then
    ''' makes it 0.
    ''' </summary>
    Friend Sub ResetFrontClosureOption()
        Try
            Select Case udtStyleText.UStyle
                Case "One Shoulder"
                    udtStyle.UClosure = 6
                    udtStyleText.UClosure = "Side Zipper"

                Case "Deco", "Twist", "Puzzle", "Mock Wrap"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"

                Case "Peplum"
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Single Breasted"

                    ' The button combo is enabled only for Peplum, and only when InterfaceStyle is
                    ' 1.
                    If udtGlobal.InterfaceStyle = 1 Then
                        cmbButton.Enabled = True
                    End If
            End Select

            Select Case udtStyle.CollarStyle
                Case 33, 42
                    udtStyle.UClosure = 2
                    udtStyleText.UClosure = "Front Zipper"
            End Select

            ' The neckline decides which closures are allowed. Disallowed ones fall back to Single
            ' Breasted (3), and necklines 8, 20, 24, 25 and 33 allow no closure at all.
            Select Case udtStyle.FNeckline
                Case 11, 12
                    Select Case udtStyle.UClosure
                        Case 0, 5, 6, 8
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                    End Select

                Case 9, 10, 18, 19, 34
                    Select Case udtStyle.UClosure
                        Case 4, 5, 8
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                    End Select

                Case 3, 5, 7, 15, 16, 17, 26, 27, 28
                    If udtStyle.UClosure = 8 Or udtStyle.UClosure = 5 Then
                        udtStyle.UClosure = 3
                        udtStyleText.UClosure = "Single Breasted"
                    End If

                Case 8, 20, 24, 25, 33
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
            End Select

            ' Center darts (7) on any style other than Twist force a front zipper, overriding the
            ' neckline rules above.
            If udtStyle.FDarts = 7 And Not udtStyleText.UStyle = "Twist" Then
                udtStyle.UClosure = 2
                udtStyleText.UClosure = "Front Zipper"
            End If

            ' Closures 10 to 13 each stay only with one paired neckline: 12 with 13, 11 with 30,
            ' 10 with 29 and 13 with 14. For example, UClosure 11 with FNeckline 29 becomes 3.
            Select Case udtStyle.UClosure
                Case 12
                    If Not udtStyle.FNeckline = 13 Then
                        udtStyle.UClosure = 3
                        udtStyleText.UClosure = "Single Breasted"
                    End If

                Case 11
                    If Not udtStyle.FNeckline = 30 Then
                        udtStyle.UClosure = 3
                        udtStyleText.UClosure = "Single Breasted"
                    End If

                Case 10
                    If Not udtStyle.FNeckline = 29 Then
                        udtStyle.UClosure = 3
                        udtStyleText.UClosure = "Single Breasted"
                    End If

                Case 13
                    If Not udtStyle.FNeckline = 14 Then
                        udtStyle.UClosure = 3
                        udtStyleText.UClosure = "Single Breasted"
                    End If
            End Select

            ' Any panel style removes the front closure, and because this runs after all the other
            ' rules it overrides them.
            If udtStyle.PanelStyle > 0 Then
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
            End If

            ' The lower closure always copies the final upper closure, both the code and the
            ' label.
            udtStyle.LClosure = udtStyle.UClosure
            udtStyleText.LClosure = udtStyleText.UClosure

            ' Buttons are checked only for the listed codes; for 1, 7 or any other code the button
            ' state is left unchanged.
            Select Case udtStyle.UClosure
                Case 0, 2, 3, 4, 5, 6, 8, 17
                    If udtGlobal.InterfaceStyle = 1 Then UClosureBtns(udtStyle.UClosure).Checked = True

                Case 1
                Case 7
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub ResetBackClosureOption()
        Try
            ' Starts from No Closure, so only the back dart rule below can set a back zipper.
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"

            Select Case udtStyle.BNeckline
                Case 7, 14
                    If udtStyle.BClosure <> 0 And udtStyle.BClosure = 1 Then
                        udtStyle.BClosure = 1
                        udtStyleText.BClosure = "Back Zipper"
                    End If
            End Select

            ' Back darts code 8 requires a back zipper (1).
            Select Case udtStyle.BDarts
                Case 8
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
            End Select

            ' With TrainStyle 1, any closure other than a back zipper is forced to none.
            If udtStyle.TrainStyle = 1 Then
                If udtStyle.BClosure <> 1 Then
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                End If
            End If

            If udtGlobal.InterfaceStyle = 1 Then BClosureBtns(udtStyle.BClosure).Checked = True
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub ResetCollarOption()
        ' Skipped while gbLoadStyle is True, so a style being loaded keeps its saved collar.
        If gbLoadStyle = False Then
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            If udtGlobal.InterfaceStyle = 1 Then CollarBtns(udtStyle.CollarStyle).Checked = True
        End If
    End Sub

    Friend Sub ResetSleeveOption()
        If gbLoadStyle = False Then
            ' The cap difference is zeroed along with the sleeve and, like the sleeve, only when
            ' no style is being loaded.
            gdCapDiff = 0

            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"

            If udtGlobal.InterfaceStyle = 1 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
        End If
    End Sub

End Module
