' Brings the front neckline buttons, the stored front neckline and the neck size boxes into line
' with the style named in udtStyleText.UStyle. A first Select enables or disables entries of
' FNeckBtns for that style. Where the stored udtStyle.FNeckline falls on a button the style rules
' out, it calls ResetFrontNecklineOption. Some styles also overwrite udtSetting neck values and
' echo them into the matching combo boxes. A second Select on the same style picks the
' ResetNeckPoint argument, and ChangeFrontNeckDepth runs last so it sees whatever the two Selects
' left behind.
Partial Module modNecklineNavigation

#Region "Neckline Components"
    ''' <summary>
    ''' Takes no arguments and reads udtSetting, udtStyle and udtStyleText directly, so the new
    ''' style, dart choice and current neckline must already be stored there before the call. A
    ''' style string that matches no Case leaves every button as it was. It then falls to Case Else
    ''' in the neck point Select and still gets the final depth update.
    ''' </summary>
    Friend Sub EnableFrontNecklinesByStyle()
        Try
            ' Any width above 2 is replaced by udtDefault.NeckWidth before the style rules run,
            ' and a width of exactly 2 is kept. Branches below may then set their own width, such
            ' as 4 for Corset 3. That value survives this call because it is written after the
            ' check; the next call resets it here and the same branch writes it again.
            If udtSetting.NeckWidth > 2 Then udtSetting.NeckWidth = udtDefault.NeckWidth
            ' The stored value is shown multiplied by udtGlobal.dUnits and rounded to
            ' udtGlobal.RoundUnits decimal places, so a width of 1.25 with a factor of 2 and one
            ' place shows as 2.5. Math.Round with a digit count sends midpoints to the even digit,
            ' so 0.125 at two places shows as 0.12.
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Neckline information for selected style
            Select Case udtStyleText.UStyle
                ' When udtStyle.FDarts is 6, 7 or 12 the enable call is skipped, and every button
                ' keeps the enabled state an earlier call left it in. For any other dart value all
                ' front neckline buttons are switched on. These two styles disable nothing and
                ' reset no selection.
                Case "Classic", "Sleeveless"
                    ' No changes to Front Necklines
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                        Case Else
                            EnableFrontNecklines(True)
                    End Select
                ' Uses the same dart rule as Classic, but button 29 is disabled afterwards either
                ' way, so it ends disabled even when the enable call was skipped.
                Case "Weskit"
                    ' No changes to Front Necklines
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                        Case Else
                            EnableFrontNecklines(True)
                    End Select
                    FNeckBtns(29).Enabled = False
                    ' A reset happens only when the stored neckline is 29, the one button this
                    ' style turns off.
                    Select Case udtStyle.FNeckline
                        Case 29
                            ResetFrontNecklineOption()
                    End Select
                ' After the dart-dependent enable, four buttons are turned off, and a stored
                ' neckline on any of those four is reset.
                Case "Panel", "Blazer"
                    ' No changes to Front Necklines
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                        Case Else
                            EnableFrontNecklines(True)
                    End Select
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(29).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 13, 24, 25, 29
                            ResetFrontNecklineOption()
                    End Select
                ' Works like Panel and Blazer, except that button 29 keeps whatever state the dart
                ' rule left it in.
                Case "Box"
                    ' No changes to Front Necklines
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                        Case Else
                            EnableFrontNecklines(True)
                    End Select
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(13).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 13, 24, 25
                            ResetFrontNecklineOption()
                    End Select
                ' Every front neckline button is turned off for these styles and no reset is made,
                ' so udtStyle.FNeckline keeps whatever value it already had.
                Case "Mock Wrap", "Inset Yoke", "Scarf Wrap", "Wrap Dress", "Tie Top", "Bib Top", "Jeans",
                        "Shrug", "Overalls", "Pleated", "Bias Cut Slip", "Asian", "Warm Up", "Hoodie",
                        "Hooded Wrap", "Motorcycle", "Strapless", "Chemise"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                ' Unlike the Classic group, this style enables all buttons regardless of
                ' udtStyle.FDarts before turning off 20, 21 and 29.
                Case "Side Placket"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(29).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 20, 21, 29
                            ResetFrontNecklineOption()
                    End Select
                ' All buttons are enabled without the dart check, and then only the 24 and 25 pair
                ' is withdrawn.
                Case "Coveralls"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 24, 25
                            ResetFrontNecklineOption()
                    End Select
                Case "Straight Arm"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    ' Buttons 34 and 35 are disabled for Straight Arm, and a selection of either
                    ' is in the reset list below.
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(34).Enabled = False
                    FNeckBtns(35).Enabled = False
                    ' The reset list names exactly the eight indices disabled above, so no
                    ' selection is left on a button the user can no longer pick.
                    Select Case udtStyle.FNeckline
                        Case 7, 15, 22, 23, 24, 25, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                ' Uses the dart rule and then turns off 7, 22 and 23. With darts 6, 7 or 12 those
                ' three still end disabled while the other buttons keep their earlier state.
                Case "Tee Shirt"
                    ' No changes to Front Necklines
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                        Case Else
                            EnableFrontNecklines(True)
                    End Select
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(23).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 7, 22, 23
                            ResetFrontNecklineOption()
                    End Select
                ' Every button is turned off, and any stored neckline other than 1 triggers a
                ' reset, so 1 is the only value these styles keep untouched.
                Case "Bolero Vest", "Bolero", "Kimono Robe"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    If udtStyle.FNeckline <> 1 Then
                        ResetFrontNecklineOption()
                    End If
                    ' Set default neck width
                    udtSetting.NeckWidth = 1
                    ' The width is forced to 1 after the range check at the top, so these styles
                    ' always show 1 times dUnits, rounded, whatever width was stored before.
                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    ' Neckline split disabled
                    If udtStyleText.UStyle = "Kimono Robe" Then
                        cmbNeckSplit.Enabled = False
                    End If
                Case "Twist"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                    ' Twist is the only branch here that also calls ResetBackNecklineOption,
                    ' clearing the back neckline along with the front.
                    ResetBackNecklineOption()
                    ' Set default front neck depth
                    udtSetting.FNeckDepth = 6
                    ' The depth of 6 is stored before the box is updated, so the
                    ' ChangeFrontNeckDepth call at the end runs with 6. The width of 1 overrides
                    ' whatever the range check at the top produced.
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.NeckWidth = 1
                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Resets the front neckline and fixes the width at 1, but leaves the front depth
                ' as it was.
                Case "Trench Coat"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                    ' Set default neck width
                    udtSetting.NeckWidth = 1
                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Peasant", "Empire Sundress", "Camisole", "Empire Peasant"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                    ' Set default front neck depth
                    udtSetting.FNeckDepth = 0.5
                    ' A depth of 0.5 with dUnits 1 and RoundUnits 0 would show as 0, because
                    ' Math.Round takes 0.5 to the even value 0. With two places it shows 0.5.
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Dress Shirt"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(3).Enabled = False
                    FNeckBtns(16).Enabled = False
                    FNeckBtns(17).Enabled = False
                    FNeckBtns(6).Enabled = False
                    FNeckBtns(5).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(10).Enabled = False
                    FNeckBtns(9).Enabled = False
                    FNeckBtns(18).Enabled = False
                    FNeckBtns(19).Enabled = False
                    FNeckBtns(11).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(26).Enabled = False
                    FNeckBtns(27).Enabled = False
                    FNeckBtns(34).Enabled = False
                    FNeckBtns(35).Enabled = False
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(13).Enabled = False
                    ' This Select works the opposite way from most branches: it keeps only 1, 2 or
                    ' 33 and resets everything else. That includes indices such as 28, 31 and 32,
                    ' which the list above leaves enabled.
                    Select Case udtStyle.FNeckline
                        Case 1, 2, 33
                            ' do nothing
                        Case Else
                            ResetFrontNecklineOption()
                    End Select
                Case "Yoked"
                    ' Enabled based on yoke line position
                    If udtStyle.FYoke Then
                        EnableFrontNecklines(False)
                        Select Case udtStyle.YokeSeam
                            Case 1, 4
                                Select Case udtStyle.FNeckline
                                    Case 1, 4, 33
                                        ' do nothing
                                    Case Else
                                        ResetFrontNecklineOption()
                                End Select
                            ' For example, seam 2 with a stored neckline of 5 is reset, while seam
                            ' 3 with the same 5 falls to Case Else and is kept.
                            Case 2
                                Select Case udtStyle.FNeckline
                                    Case 1, 3, 4, 17, 28
                                        ' do nothing
                                    Case Else
                                        ResetFrontNecklineOption()
                                End Select
                            Case Else
                                Select Case udtStyle.FNeckline
                                    Case 1, 3, 4, 5, 6, 17, 28
                                        ' do nothing
                                    Case Else
                                        ResetFrontNecklineOption()
                                End Select
                        End Select
                    Else
                        ' Without a yoke this branch does not call ResetFrontNecklineOption. It
                        ' writes neckline 1, its text and the check on button 1 directly, so these
                        ' three values must be changed together.
                        EnableFrontNecklines(True)
                        FNeckBtns(15).Enabled = False
                        FNeckBtns(7).Enabled = False
                        FNeckBtns(19).Enabled = False
                        FNeckBtns(20).Enabled = False
                        FNeckBtns(21).Enabled = False
                        Select Case udtStyle.FNeckline
                            Case 7, 15, 19, 20, 21
                                udtStyle.FNeckline = 1
                                udtStyleText.FNeckline = "Jewel"
                                FNeckBtns(1).Checked = True
                        End Select
                    End If
                Case "Victorian"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ' The neckline number is stored before AllFormSettings.ResetNeckShape is
                    ' called, so that call runs with 31 already in place. Neither
                    ' udtStyleText.FNeckline nor any button check is updated here.
                    udtStyle.FNeckline = 31
                    Call AllFormSettings.ResetNeckShape()
                ' Resets the front neckline and fixes the front depth at 5, leaving the width to
                ' the range check at the top.
                Case "Bustier"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                    ' Set default front neck depth
                    udtSetting.FNeckDepth = 5
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Resets the front neckline without touching any size.
                Case "Belted"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                ' As with the Mock Wrap group, the buttons go off but the stored neckline is kept.
                Case "One Shoulder", "Criss Cross"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                ' Enables all buttons regardless of darts, then withdraws the 20 and 21 pair and
                ' the 24 and 25 pair.
                Case "Slant Seam"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 20, 21, 24, 25
                            ResetFrontNecklineOption()
                    End Select
                ' Enables all buttons and then withdraws five, with a reset list of the same five.
                Case "Peplum"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(14).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 14, 20, 21, 30
                            ResetFrontNecklineOption()
                    End Select
                ' Uses the same disabled set as Peplum without button 30.
                Case "Crop Top", "Cropped"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 14, 20, 21
                            ResetFrontNecklineOption()
                    End Select
                ' Eleven buttons are turned off after a full enable, and the reset list names the
                ' same eleven.
                Case "Tie Front"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(29).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 13, 14, 20, 21, 22, 23, 29, 30
                            ResetFrontNecklineOption()
                    End Select
                ' Four style names share one rule: all buttons are enabled, then nine are
                ' withdrawn.
                Case "Oversized Shirt", "Oversized", "Casual Shirt", "Casual"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 20, 21, 22, 23
                            ResetFrontNecklineOption()
                    End Select
                ' Same as the Oversized group plus button 29, which is also added to the reset
                ' list.
                Case "Caftan"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(29).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 20, 21, 22, 23, 29
                            ResetFrontNecklineOption()
                    End Select
                ' Builds on the Caftan set by also turning off 30, 11, 12, 14, 13, 15, 19, 34 and
                ' 35.
                Case "Pinafore Vest"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(11).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(19).Enabled = False
                    FNeckBtns(34).Enabled = False
                    FNeckBtns(35).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 11, 12, 13, 14, 15, 19, 20, 21, 22, 23, 29, 30, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                ' Takes the Caftan set and also turns off 30, 14 and 13.
                Case "Classic Vest"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(13).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 13, 14, 20, 21, 22, 23, 29, 30
                            ResetFrontNecklineOption()
                    End Select
                ' All buttons are enabled without the dart check, and then the 20, 21, 24 and 25
                ' buttons are turned off.
                Case "Swing", "Tent", "Waistband"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 20, 21, 24, 25
                            ResetFrontNecklineOption()
                    End Select
                ' These four styles withdraw 4, 7, 8, 15, 24, 25 and 29 but leave 20 and 21
                ' enabled.
                Case "Yoked Swing", "Cape", "Swing Cape", "Poncho"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(29).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 15, 24, 25, 29
                            ResetFrontNecklineOption()
                    End Select
                Case "Capelet"
                    ' Enable Front Neckline Buttons
                    EnableFrontNecklines(False)
                    ' These re-enables must come after EnableFrontNecklines(False); in the reverse
                    ' order the blanket disable would undo them. The Select below keeps exactly
                    ' the five re-enabled indices.
                    FNeckBtns(1).Enabled = True
                    FNeckBtns(2).Enabled = True
                    FNeckBtns(3).Enabled = True
                    FNeckBtns(5).Enabled = True
                    FNeckBtns(6).Enabled = True
                    Select Case udtStyle.FNeckline
                        Case 1, 2, 3, 5, 6
                            ' do nothing
                        Case Else
                            ResetFrontNecklineOption()
                    End Select
                ' Buttons go off with no reset, so the stored neckline stays as it was.
                Case "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Wench Cape", "Evening Cloak"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                ' After a full enable, the three pairs 20 and 21, 22 and 23, and 24 and 25 are
                ' turned off.
                Case "Tank"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 20, 21, 22, 23, 24, 25
                            ResetFrontNecklineOption()
                    End Select
                Case "Sundress"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ' Follows the Capelet pattern with only 3 and 22 left usable. Any other stored
                    ' neckline is reset.
                    FNeckBtns(3).Enabled = True
                    FNeckBtns(22).Enabled = True
                    Select Case udtStyle.FNeckline
                        Case 3, 22
                            ' do nothing
                        Case Else
                            ResetFrontNecklineOption()
                    End Select
                Case "Halter"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    ' Fourteen distinct buttons end disabled, and the reset list below names the
                    ' same fourteen.
                    FNeckBtns(11).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(35).Enabled = False
                    FNeckBtns(34).Enabled = False
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 7, 8, 11, 12, 14, 15, 20, 21, 22, 23, 24, 25, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                ' Three styles share this rule: seven buttons are turned off and a stored neckline
                ' on any of them is reset.
                Case "Dolman", "Kimono", "Jumper"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 20, 21, 22, 23, 24, 25
                            ResetFrontNecklineOption()
                    End Select
                Case "Raglan"
                    ' No changes to Front Necklines
                    EnableFrontNecklines(True)
                    ' Twenty-one buttons are turned off, and the reset list below names the same
                    ' twenty-one.
                    FNeckBtns(28).Enabled = False
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(17).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(19).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(27).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(26).Enabled = False
                    FNeckBtns(34).Enabled = False
                    FNeckBtns(35).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 12, 13, 14, 15, 17, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 30, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                ' Turns off every button and always resets the front neckline, whatever its value.
                Case "Strapped", "Off Shoulder"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                ' No reset is made, so the stored neckline survives although every button is off.
                ' Only the front depth changes, to 5.
                Case "Corset 1", "Corset 2", "Corset 4", "Corset 6"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ' Set default front neck depth
                    udtSetting.FNeckDepth = 5
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Corset 3"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ' Set default front neck depth
                    udtSetting.FNeckDepth = 5
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    ' Set default back neck depth
                    udtSetting.BNeckDepth = 7
                    ' Corset 3 is the only branch that sets the back depth, here to 7.
                    cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    ' Set default neck width
                    udtSetting.NeckWidth = 4
                    ' A width of 4 is above the limit of 2 checked at the top, so each call first
                    ' swaps it for the default and then this line writes 4 again.
                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Corset 5"
                    ' Disable Necklines
                    EnableFrontNecklines(False)
                    ' reset to scoop
                    udtStyle.FNeckline = 2
                    udtStyleText.FNeckline = "Scoop"
                    FNeckBtns(2).Checked = True
                    ' Set default front neck depth
                    udtSetting.FNeckDepth = 4
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    ' Set default neck width
                    udtSetting.NeckWidth = 1
                    ' A depth of 4 and a width of 1 are stored and shown after the forced
                    ' neckline, before the final depth update.
                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Neck Point & Depth enabled/disabled
            Select Case udtStyleText.UStyle
                ' This list does not follow the first Select. Halter, Poncho and Raglan keep front
                ' necklines enabled but still pass False here. Twist, Trench Coat and Mock Wrap
                ' disable necklines yet fall to Case Else and pass True.
                Case "Strapped", "Off Shoulder", "Sundress", "Halter", "Poncho", "Cape", "Pinafore Vest", "Dolman", "Raglan", "Kimono", "Strapless",
                        "Caftan", "Victorian", "Bustier", "Tie Front", "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Bias Cut Slip",
                        "Peasant", "Hoodie", "Hooded Wrap", "Kimono Robe", "Chemise", "Warm Up", "Shrug", "Layered Cape", "Crossover Wrap", "Deco Cape",
                        "Pleated Capelet", "Petal Capelet", "Evening Cloak", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                    Call ResetNeckPoint(False)
                Case Else
                    ' Any style not in the list, including a style string no branch above
                    ' recognised, gets True.
                    Call ResetNeckPoint(True)
            End Select

            ' Set Front Neckline Depth
            Call ChangeFrontNeckDepth()

        Catch ex As Exception
            ' Reflection supplies this method's name so GeneralError can report where the failure
            ' happened. Button, setting and box changes made before the exception are not undone.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region

End Module
