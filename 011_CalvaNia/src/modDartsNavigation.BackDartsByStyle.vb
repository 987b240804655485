' Sets which back-dart option buttons (UBDartBtns) and back-dart length combos are enabled for the
' current style, and calls ResetBackDartOption when the stored back-dart choice (udtStyle.BDarts)
' falls on a button the style turns off. It first runs the torso-dart step, then branches on the
' style name in udtStyleText.UStyle, reading udtStyle fields (BNeckline, BDarts, ULength, BYoke,
' YokeSeam, FDarts) and the globals giGarmentType and gbLoadStyle. Most branches first switch all
' buttons on or off with EnableBackDarts and then change single buttons, so the single-button
' lines must follow the bulk call or it would overwrite them. A style name with no matching case
' leaves every button as it was before the call. Any exception is passed to GeneralError with the
' method name.
Partial Module modDartsNavigation
    Friend Sub EnableBackDartsByStyle()

        Try
            ' Torso darts are handled before the style switch; the Yoked branch calls
            ' EnableBackTorsoDarts again afterwards, so its settings replace the ones made here.
            EnableBackTorsoDartsByStyle()

            ' Only the first matching case runs, so each style name gets exactly one rule; a name
            ' not listed changes nothing below.
            Select Case udtStyleText.UStyle
                Case "Classic"
                    ' Neckline codes 13 and 16 switch all back-dart buttons off, and any other
                    ' code switches them on; BDarts is not reset here, so an earlier choice stays
                    ' stored even while its button is off.
                    Select Case udtStyle.BNeckline
                        Case 13, 16
                            EnableBackDarts(False)
                        Case Else
                            EnableBackDarts(True)
                    End Select
                Case "Weskit"
                    Select Case udtStyle.BNeckline
                        Case 13, 16
                            EnableBackDarts(False)
                        Case Else
                            EnableBackDarts(True)
                    End Select
                Case "Criss Cross"
                    Select Case udtStyle.BNeckline
                        Case 13, 16
                            EnableBackDarts(False)
                        Case Else
                            EnableBackDarts(True)
                    End Select
                Case "Scarf Wrap"
                    Select Case udtStyle.BNeckline
                        Case 13, 16
                            EnableBackDarts(False)
                        Case Else
                            EnableBackDarts(True)
                    End Select
                Case "Princess"
                    EnableBackDarts(True)
                Case "Blazer"
                    EnableBackDarts(True)
                    ' Buttons 5 to 8 are turned off after the bulk enable; for example BDarts = 6
                    ' is then reset, while BDarts = 3 is kept.
                    UBDartBtns(5).Enabled = False
                    UBDartBtns(6).Enabled = False
                    UBDartBtns(7).Enabled = False
                    UBDartBtns(8).Enabled = False
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                            ResetBackDartOption()
                    End Select
                ' Both styles turn every button off and clear the stored choice unconditionally.
                Case "Trench Coat", "Kimono Robe"
                    EnableBackDarts(False)
                    ResetBackDartOption()
                Case "Tee Shirt"
                    ' With neckline 16 EnableBackDarts is not called, so the buttons keep whatever
                    ' state they already had; buttons 1 to 4 are then turned off either way.
                    If udtStyle.BNeckline <> 16 Then
                        EnableBackDarts(True)
                    End If
                    UBDartBtns(1).Enabled = False
                    UBDartBtns(2).Enabled = False
                    UBDartBtns(3).Enabled = False
                    UBDartBtns(4).Enabled = False
                    Select Case udtStyle.BDarts
                        Case 1 To 4
                            ResetBackDartOption()
                    End Select
                Case "Sleeveless"
                    ' Garment type 5 adds a length-based rule on top of the neckline rule; other
                    ' garment types use only the neckline rule.
                    Select Case giGarmentType
                        Case 5
                            If udtStyle.BNeckline <> 16 Then
                                EnableBackDarts(True)
                            End If
                            ' Button 8 is disabled for garment type 5 at length 0 or 3, and a
                            ' choice of 8 is cleared there.
                            Select Case udtStyle.ULength
                                Case 0, 3
                                    UBDartBtns(8).Enabled = False
                                    If udtStyle.BDarts = 8 Then
                                        ResetBackDartOption()
                                    End If
                            End Select
                        Case Else
                            If udtStyle.BNeckline <> 16 Then
                                EnableBackDarts(True)
                            End If
                    End Select
                    ' These lines run after the garment-type branch, so buttons 1 to 4 and 9 are
                    ' off in every Sleeveless case, and a BDarts of 1, 2, 3, 4 or 9 is reset
                    ' below.
                    UBDartBtns(1).Enabled = False
                    UBDartBtns(2).Enabled = False
                    UBDartBtns(3).Enabled = False
                    UBDartBtns(4).Enabled = False
                    UBDartBtns(9).Enabled = False
                    Select Case udtStyle.BDarts
                        Case 1 To 4, 9
                            ResetBackDartOption()
                    End Select
                Case "Dress Shirt"
                    ' Everything is turned off, then only buttons 0, 5 and 6 come back; the empty
                    ' case keeps BDarts of 0, 5 or 6, and any other value, such as 3, is reset.
                    EnableBackDarts(False)
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(5).Enabled = True
                    UBDartBtns(6).Enabled = True
                    Select Case udtStyle.BDarts
                        Case 0, 5, 6
                        Case Else
                            ResetBackDartOption()
                    End Select
                Case "Tie Top", "Jumper", "One Shoulder"
                    EnableBackDarts(False)
                    ResetBackDartOption()
                Case "Yoked"
                    ' Without a yoke, back and torso darts are both enabled; with a yoke, only
                    ' back darts are turned off and the torso state from the opening call stays.
                    Select Case udtStyle.BYoke
                        Case False
                            EnableBackDarts(True)
                            EnableBackTorsoDarts(True, udtStyle.NumBTorsoDarts)
                        Case True
                            EnableBackDarts(False)
                    End Select
                    ' The seam position then refines that result: 4 clears the choice, 1 turns on
                    ' buttons 0, 1 and 5 and keeps only those values, 2 and 5 just enable torso
                    ' darts, 3 turns torso darts off with a count of 0, and any other value leaves
                    ' the buttons as set above.
                    Select Case udtStyle.YokeSeam
                        Case 4
                            EnableBackTorsoDarts(True, udtStyle.NumBTorsoDarts)
                            ResetBackDartOption()
                        Case 1
                            EnableBackTorsoDarts(True, udtStyle.NumBTorsoDarts)
                            UBDartBtns(0).Enabled = True
                            UBDartBtns(1).Enabled = True
                            UBDartBtns(5).Enabled = True
                            Select Case udtStyle.BDarts
                                Case 0, 1, 5
                                Case Else
                                    ResetBackDartOption()
                            End Select
                        Case 2, 5
                            EnableBackTorsoDarts(True, udtStyle.NumBTorsoDarts)
                        Case 3
                            EnableBackTorsoDarts(False, 0)
                    End Select

                    ' Gathers are allowed when either the front or the back dart value is 0; for
                    ' example FDarts = 0 and BDarts = 3 enables the combo, while FDarts = 2 and
                    ' BDarts = 3 disables it.
                    If (udtStyle.FDarts = 0) Or (udtStyle.BDarts = 0) Then
                        cmbYokeGathers.Enabled = True
                    Else
                        cmbYokeGathers.Enabled = False
                    End If
                Case "Halter"
                    EnableBackDarts(False)
                    UBDartBtns(0).Enabled = True
                    ' Button 5 stays on except for garment type 5 at length 3; button 0 is always
                    ' on, so only 0 and 5 survive the check below.
                    Select Case giGarmentType
                        Case 5
                            Select Case udtStyle.ULength
                                ' Button 5 is disabled for garment type 5 at length 3, and a
                                ' choice of 5 is cleared there.
                                Case 3
                                    UBDartBtns(5).Enabled = False
                                    If udtStyle.BDarts = 5 Then
                                        ResetBackDartOption()
                                    End If
                                Case Else
                                    UBDartBtns(5).Enabled = True
                            End Select
                        Case Else
                            UBDartBtns(5).Enabled = True
                    End Select
                    Select Case udtStyle.BDarts
                        Case 0, 5
                        Case Else
                            ResetBackDartOption()
                    End Select
                ' The reset comes before button 0 is turned back on, so the choice is cleared even
                ' though button 0 stays usable.
                Case "Sundress"
                    EnableBackDarts(False)
                    ResetBackDartOption()
                    UBDartBtns(0).Enabled = True
                Case "Tank", "Casual", "Casual Shirt", "Straight Arm", "Bolero",
                    "Tie Front", "Oversized Shirt", "Caftan", "Bolero Vest",
                    "Peasant", "Waistband", "Bustier", "Bib Top", "Yoked Swing",
                    "Cape", "Oversized", "Panel", "Jeans", "Shrug", "Overalls",
                    "Coveralls", "Bias Cut Slip", "Hoodie", "Asymmetrical",
                    "Hooded Wrap", "Empire Sundress", "Camisole", "Empire Peasant",
                    "Capelet", "Swing Cape", "Motorcycle", "Layered Cape",
                    "Crossover Wrap", "Poncho", "Deco Cape", "Pleated Capelet",
                    "Petal Capelet", "Wench Cape", "Evening Cloak", "Chemise",
                    "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5",
                    "Corset 6"
                    ' Every style in this list turns all back-dart buttons off and clears the
                    ' choice.
                    EnableBackDarts(False)
                    ResetBackDartOption()
                Case "Box", "Slant Seam"
                    EnableBackDarts(True)
                    UBDartBtns(5).Enabled = False
                    UBDartBtns(6).Enabled = False
                    UBDartBtns(7).Enabled = False
                    UBDartBtns(8).Enabled = False
                    ' Any value above 4 is reset, so 5 and 9 are both cleared and 4 is kept.
                    If udtStyle.BDarts > 4 Then
                        ResetBackDartOption()
                    End If
                ' Beyond the buttons, the shoulder, lower and upper back-dart length combos are
                ' also turned off.
                Case "Victorian"
                    EnableBackDarts(False)
                    ResetBackDartOption()
                    cmbBShoulderDartLen.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                Case "Warm Up"
                    EnableBackDarts(False)
                    ResetBackDartOption()
                Case "Strapless"
                    EnableBackDarts(False)
                    ResetBackDartOption()
                    cmbBShoulderDartLen.Enabled = False
                Case "Off Shoulder"
                    EnableBackDarts(False)
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(6).Enabled = True
                    ' Only 0 and 6 are kept; the shoulder dart length combo is turned off whatever
                    ' the choice.
                    Select Case udtStyle.BDarts
                        Case 0, 6
                        Case Else
                            ResetBackDartOption()
                    End Select
                    cmbBShoulderDartLen.Enabled = False
                Case "Raglan"
                    ' All buttons are turned off but BDarts is not reset, so a previous choice
                    ' stays stored.
                    EnableBackDarts(False)
                Case "Classic Vest", "Pinafore Vest"
                    ' The front lower-dart length combo is turned off here as well as the back
                    ' ones.
                    EnableBackDarts(False)
                    cmbBShoulderDartLen.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                Case "Side Placket"
                    ' Same rule as Box, except that neckline 16 skips the bulk enable and leaves
                    ' the buttons in their earlier state.
                    If udtStyle.BNeckline <> 16 Then
                        EnableBackDarts(True)
                    End If
                    UBDartBtns(5).Enabled = False
                    UBDartBtns(6).Enabled = False
                    UBDartBtns(7).Enabled = False
                    UBDartBtns(8).Enabled = False
                    If udtStyle.BDarts > 4 Then
                        ResetBackDartOption()
                    End If
                Case "Swing", "Tent"
                    ' Same neckline rule and button 5 to 8 handling as Side Placket.
                    If udtStyle.BNeckline <> 16 Then
                        EnableBackDarts(True)
                    End If
                    UBDartBtns(5).Enabled = False
                    UBDartBtns(6).Enabled = False
                    UBDartBtns(7).Enabled = False
                    UBDartBtns(8).Enabled = False
                    If udtStyle.BDarts > 4 Then
                        ResetBackDartOption()
                    End If
                Case "Dolman", "Kimono"
                    ' Only buttons 0 and 5 are usable; any other stored value, such as 2, is
                    ' reset.
                    EnableBackDarts(False)
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(5).Enabled = True
                    Select Case udtStyle.BDarts
                        Case 0, 5
                        Case Else
                            ResetBackDartOption()
                    End Select
                Case "Strapped"
                    EnableBackDarts(False)
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(6).Enabled = True
                    ' While gbLoadStyle is true the check is skipped, so a loaded BDarts outside 0
                    ' and 6 is kept even though its button is off.
                    If Not (gbLoadStyle) Then
                        Select Case udtStyle.BDarts
                            Case 0, 6
                            Case Else
                                ResetBackDartOption()
                        End Select
                    End If
                    cmbBShoulderDartLen.Enabled = False
                Case "Asian"
                    ' With neckline 16 no button changes; otherwise all are enabled and the stored
                    ' choice is kept.
                    If udtStyle.BNeckline <> 16 Then
                        EnableBackDarts(True)
                    End If
                Case "Pleated", "Inset Yoke"
                    ' All buttons are enabled and the stored choice is kept.
                    EnableBackDarts(True)
                Case "Belted"
                    EnableBackDarts(True)
                    ' The choice is cleared unconditionally, even a value of 1 to 4 whose button
                    ' stays on.
                    ResetBackDartOption()
                    UBDartBtns(5).Enabled = False
                    UBDartBtns(6).Enabled = False
                    UBDartBtns(7).Enabled = False
                    UBDartBtns(8).Enabled = False
                Case "Twist"
                    EnableBackDarts(True)
                    ' Same handling as Belted: unconditional reset, then buttons 5 to 8 off.
                    ResetBackDartOption()
                    UBDartBtns(5).Enabled = False
                    UBDartBtns(6).Enabled = False
                    UBDartBtns(7).Enabled = False
                    UBDartBtns(8).Enabled = False
                Case "Peplum"
                    ' Same neckline rule as Asian, with no reset.
                    If udtStyle.BNeckline <> 16 Then
                        EnableBackDarts(True)
                    End If
            End Select
        Catch ex As Exception
            ' The method name is read at run time and passed with the exception, so the error
            ' report names this procedure.
            Dim strCurrentProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strCurrentProc, ex)
        End Try
    End Sub

End Module
