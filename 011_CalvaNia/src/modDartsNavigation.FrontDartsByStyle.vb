' Sets which front-dart option buttons and dart combo boxes are usable for the selected garment
' style, and clears the chosen front dart when the style no longer allows it. The style name in
' udtStyleText.UStyle picks a branch. Each branch either passes True to EnableFrontDarts and then
' switches off specific UFDartBtns entries, or passes False and switches specific entries back on.
' The current udtStyle.FDarts value is then checked against the allowed indices, and
' ResetFrontDartOption is called when it falls outside them. Last, dress and jumpsuit garments get
' a bodice-length adjustment, and any exception is passed to GeneralError.
Partial Module modDartsNavigation

    Friend Sub EnableFrontDartsByStyle()

        ' Only the "Strapped" branch reads this flag, and it always holds False there, so each
        ' button it names is disabled.
        Dim bEnabled As Boolean = False

        Try

            ' Runs before the style switch, so branch calls such as EnableFrontTorsoDarts in
            ' "Yoked" act after it.
            Call EnableFrontTorsoDartsByStyle()

            ' Style names are matched as exact strings. A name with no matching case changes no
            ' buttons here, but the garment-type step at the end still runs.
            Select Case udtStyleText.UStyle

                'Tops
                Case "Classic", "Princess"
                    Call EnableFrontDarts(True)

                Case "Wrap Dress"
                    Call EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True ' No darts
                    UFDartBtns(1).Enabled = True ' 1 dart
                    UFDartBtns(2).Enabled = True ' 2 darts
                    UFDartBtns(4).Enabled = True ' Double
                    UFDartBtns(5).Enabled = True ' Round
                    UFDartBtns(9).Enabled = True 'Shoulder Dart
                    ' The FDarts value is used as a UFDartBtns index (see "Mock Wrap"), so the
                    ' kept values match the buttons just enabled. The empty first case keeps the
                    ' selection. For example, FDarts = 3 falls to Case Else and is reset.
                    Select Case udtStyle.FDarts
                        Case 0, 1, 2, 4, 5, 9
                        Case Else : Call ResetFrontDartOption()
                    End Select

                Case "Asian"
                    Call EnableFrontDarts(False)
                    UFDartBtns(1).Enabled = True ' 1 dart
                    UFDartBtns(2).Enabled = True ' 2 darts
                    ' VB's And is not short-circuit, but both tests are simple comparisons. The
                    ' reset runs for any value other than 1 or 2.
                    If udtStyle.FDarts <> 1 And udtStyle.FDarts <> 2 Then
                        Call ResetFrontDartOption()

                    End If

                Case "Crop Top", "Cropped"
                    Call EnableFrontDarts(True)
                    UFDartBtns(2).Enabled = False ' 2 darts
                    UFDartBtns(16).Enabled = False ' 5 darts
                    UFDartBtns(3).Enabled = False ' 4 darts
                    UFDartBtns(13).Enabled = False 'Angle Crotch
                    UFDartBtns(10).Enabled = False 'Half Dart 
                    ' Only the buttons just disabled force a reset. Any other current choice, such
                    ' as 4, is kept.
                    Select Case udtStyle.FDarts
                        Case 1, 2, 3, 10, 13, 16
                            Call ResetFrontDartOption()
                    End Select

                Case "Scarf Wrap"
                    Call EnableFrontDarts(True)
                    ' Button 7 is the only one turned off for this style, so only FDarts = 7 needs
                    ' a reset.
                    UFDartBtns(7).Enabled = False ' Slant Dart
                    If udtStyle.FDarts = 7 Then
                        Call ResetFrontDartOption()
                    End If

                'Casual
                Case "Casual", "Casual Shirt", "Straight Arm"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()

                'Formal
                Case "Tee Shirt"
                    Call EnableFrontDarts(True)
                    UFDartBtns(4).Enabled = False ' Double dart
                    UFDartBtns(5).Enabled = False ' Round dart
                    UFDartBtns(9).Enabled = False 'Shoulder Dart
                    UFDartBtns(13).Enabled = False 'Angle crotch
                    UFDartBtns(10).Enabled = False 'Half dart
                    ' The reset list matches the five buttons disabled above. Any other value
                    ' stays selected.
                    Select Case udtStyle.FDarts
                        Case 4, 5, 9, 10, 13
                            Call ResetFrontDartOption()

                    End Select

                Case "Sleeveless"
                    Call EnableFrontDarts(True)
                    ' The reset comes before the disable, but both test and act on index 10 only,
                    ' so their order does not change the result.
                    If udtStyle.FDarts = 10 Then Call ResetFrontDartOption() 'Half dart
                    UFDartBtns(10).Enabled = False 'Half dart

                'Tank / Jackets / Coats
                Case "Tank", "Trench Coat", "Kimono Robe"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()

                Case "Inset Yoke"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()

                Case "Side Placket"
                    Call EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True 'No darts
                    UFDartBtns(4).Enabled = True 'Double dart
                    UFDartBtns(7).Enabled = True 'Slant dart
                    UFDartBtns(6).Enabled = True
                    UFDartBtns(5).Enabled = True
                    Select Case udtStyle.FDarts
                        Case 0, 4, 5, 6, 7
                        Case Else : Call ResetFrontDartOption()
                    End Select

                Case "Pleated"
                    ' Unlike most disabling branches, this one leaves the stored FDarts value as
                    ' it is.
                    Call EnableFrontDarts(False)

                'Dresses / Jumpsuits
                Case "Warm Up", "Oversized Shirt",
                     "Caftan", "Bolero Vest",
                     "Tie Front", "Waistband",
                     "Bib Top", "Box", "Cape",
                     "Peasant", "Oversized",
                     "Panel", "Jeans", "Bolero",
                     "Shrug", "Overalls", "Coveralls",
                     "Belted", "Hoodie", "Asymmetrical",
                     "Hooded Wrap", "Capelet",
                     "Swing Cape", "Motorcycle",
                     "Layered Cape", "Crossover Wrap",
                     "Poncho", "Deco Cape", "Pleated Capelet",
                     "Petal Capelet", "Wench Cape",
                     "Evening Cloak",
                     "Chemise", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                     "Corset 5", "Corset 6", "Bustier",
                     "Bias Cut Slip", "Empire Sundress",
                     "Camisole", "Empire Peasant", "Slant Seam", "Blazer"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()

                Case "Strapless"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()

                Case "Victorian"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()
                    ' Besides clearing the dart choice, this also locks the shoulder dart position
                    ' combo.
                    cmbShoulderDartPos.Enabled = False ' Shoulder dart position

                Case "Yoked"
                    ' With no yoke, the front darts and front torso darts both stay available,
                    ' using the stored torso dart count. With a yoke, YokeSeam decides which torso
                    ' darts and front-dart buttons remain usable.
                    If udtStyle.FYoke = False Then
                        Call EnableFrontDarts(True)
                        Call EnableFrontTorsoDarts(True, udtStyle.NumFTorsoDarts)
                    Else
                        Call EnableFrontDarts(False)
                        ' A YokeSeam value outside 1 to 5 matches no case. Front darts are then
                        ' left disabled, the torso darts are not touched, and the selection is
                        ' kept.
                        Select Case udtStyle.YokeSeam
                            Case 2, 4, 5 'Contour Dart, Tucks, Eased
                                Call EnableFrontTorsoDarts(True, udtStyle.NumFTorsoDarts)

                            Case 1  'Ripple
                                Call EnableFrontTorsoDarts(True, udtStyle.NumFTorsoDarts)
                                UFDartBtns(0).Enabled = True ' No darts
                                UFDartBtns(1).Enabled = True ' 1 dart
                                UFDartBtns(8).Enabled = True 'Vertical Dart
                                ' Unlike other branches, this resets even when the current choice
                                ' is 0, 1 or 8, which are the buttons just re-enabled.
                                Call ResetFrontDartOption()

                            Case 3 'French
                                ' Passing False with a count of 0 turns off front torso darts for
                                ' the French seam.
                                Call EnableFrontTorsoDarts(False, 0)

                        End Select
                    End If

                'Vests
                Case "Classic Vest", "Pinafore Vest"
                    ' Front dart buttons are disabled without resetting the stored choice.
                    Call EnableFrontDarts(False)

                'Dress Shirt
                Case "Dress Shirt"
                    Call EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True ' No darts
                    UFDartBtns(8).Enabled = True 'Vertical Dart
                    UFDartBtns(9).Enabled = True 'Shoulder Dart
                    ' Only values 0, 8 and 9 survive. A stored 1, for example, falls to Case Else
                    ' and is reset.
                    Select Case udtStyle.FDarts
                        Case 0, 8, 9
                        Case Else : Call ResetFrontDartOption()
                    End Select

                'Vest
                Case "Weskit"
                    Call EnableFrontDarts(True)
                    UFDartBtns(16).Enabled = False ' 5 darts
                    UFDartBtns(3).Enabled = False ' 4 darts
                    UFDartBtns(13).Enabled = False 'Angle Crotch
                    UFDartBtns(10).Enabled = False 'Half Dart 
                    UFDartBtns(11).Enabled = False 'Full Dart 
                    ' The cases for 12, 14 and 15 are empty, so they behave the same as unlisted
                    ' values: the selection is kept.
                    Select Case udtStyle.FDarts
                        Case 3, 10, 11, 13, 16
                            Call ResetFrontDartOption()
                        Case 12  '5J over 2 Darts
                        Case 14  'Inverted V Dart
                        Case 15  'Inverted Y Dart

                    End Select

                'Dresses / Jumpsuits
                Case "Swing", "Tent"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()
                    ' Along with the dart buttons, the shoulder dart position and dart length
                    ' combos are locked for these styles.
                    cmbShoulderDartPos.Enabled = False 'Shoulder Dart Pos
                    cmbDartOverride.Enabled = False 'Dart Length

                Case "Yoked Swing"
                    Call EnableFrontDarts(False)
                    UFDartBtns(4).Enabled = True 'Double dart
                    UFDartBtns(5).Enabled = True
                    UFDartBtns(6).Enabled = True 'Parallel Vertical Darts
                    UFDartBtns(7).Enabled = True 'Corner Darts
                    ' The accepted values match the four buttons enabled above. Anything else is
                    ' reset.
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7
                        Case Else : Call ResetFrontDartOption()
                    End Select
                    cmbShoulderDartPos.Enabled = False ' Shoulder dart position
                    cmbDartOverride.Enabled = False ' Dart length

                Case "Sundress"
                    Call EnableFrontDarts(False)
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(11).Enabled = True 'Full dart
                    UFDartBtns(3).Enabled = True
                    ' The values checked here decide whether the stored choice is kept. Anything
                    ' outside this list is reset.
                    Select Case udtStyle.FDarts
                        Case 1, 2, 3, 11, 16
                        Case Else : Call ResetFrontDartOption()
                    End Select

                Case "Halter"
                    Call EnableFrontDarts(False)
                    UFDartBtns(9).Enabled = True
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(3).Enabled = True
                    UFDartBtns(11).Enabled = True 'Full Dart
                    Select Case udtStyle.FDarts
                        Case 1, 2, 3, 9, 11, 16
                        Case Else : Call ResetFrontDartOption()
                    End Select

                Case "Dolman", "Kimono"
                    Call EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True ' No darts
                    UFDartBtns(8).Enabled = True 'Vertical Dart
                    Select Case udtStyle.FDarts
                        Case 0, 8 ' "Waist/Underarm" and Short Square Dart not being used for these styles.

                        Case Else
                            Call ResetFrontDartOption()
                    End Select
                    cmbDartOverride.Enabled = False ' Dart length

                Case "Raglan"
                    Call EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True 'no darts
                    UFDartBtns(1).Enabled = True 'one darts
                    UFDartBtns(2).Enabled = True 'two darts
                    UFDartBtns(3).Enabled = True 'four darts
                    ' Button 3 depends on the garment type. For a jumpsuit it is switched off, and
                    ' for a dress it stays on unless udtStyle.ULength is 4. Other garment types
                    ' keep the setting made just above.
                    Select Case giGarmentType
                        Case eGarments.gtJSuit : UFDartBtns(3).Enabled = False 'four darts
                        Case eGarments.gtDress
                            If udtStyle.ULength <> 4 Then
                                UFDartBtns(3).Enabled = True 'four darts
                            End If
                    End Select
                    Select Case udtStyle.FDarts
                        Case 0, 1, 2
                        ' This resets 3 only for jumpsuits, matching the disabled button. A dress
                        ' with FDarts = 3 keeps its choice.
                        Case 3 : If giGarmentType = eGarments.gtJSuit Then Call ResetFrontDartOption()
                        Case Else : Call ResetFrontDartOption()

                    End Select
                    ' Raglan is the only branch that explicitly switches the dart length combo on.
                    cmbDartOverride.Enabled = True 'Dart Length

                Case "Tie Top", "Jumper"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()
                    cmbShoulderDartPos.Enabled = False ' Shoulder dart position
                    cmbDartOverride.Enabled = False 'Dart Length Override

                Case "Strapped"
                    ' The branch starts from the state set by EnableFrontDarts(True), then turns
                    ' off the listed buttons one by one.
                    Call EnableFrontDarts(True)
                    bEnabled = False
                    UFDartBtns(0).Enabled = bEnabled 'No darts
                    UFDartBtns(16).Enabled = bEnabled '5 Darts
                    UFDartBtns(4).Enabled = bEnabled 'Double dart
                    UFDartBtns(6).Enabled = bEnabled 'Parallel Verticals
                    UFDartBtns(7).Enabled = bEnabled 'Corner Darts
                    UFDartBtns(8).Enabled = bEnabled 'Vertical Dart
                    UFDartBtns(12).Enabled = bEnabled 'Wedge
                    UFDartBtns(13).Enabled = bEnabled 'Angle crotch
                    UFDartBtns(10).Enabled = bEnabled 'Half dart
                    UFDartBtns(14).Enabled = bEnabled 'Inverted V (dress only)
                    UFDartBtns(15).Enabled = bEnabled '(dress only)
                    ' While gbLoadStyle is set, the stored FDarts is kept even if its button is
                    ' now disabled, so a loaded style keeps its saved dart. Outside loading, only
                    ' 1, 2, 3, 5, 9 and 11 are kept.
                    If Not gbLoadStyle Then
                        Select Case udtStyle.FDarts
                            Case 1, 2, 3, 5, 9, 11
                            Case Else : Call ResetFrontDartOption()
                        End Select
                    End If
                    cmbShoulderDartPos.Enabled = False ' Shoulder dart position

                Case "Off Shoulder"
                    Call EnableFrontDarts(False)
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True 'two darts
                    UFDartBtns(9).Enabled = True 'Shoulder Dart
                    ' Only the three buttons enabled above keep their value. For example, FDarts =
                    ' 4 is reset.
                    Select Case udtStyle.FDarts
                        Case 1, 2, 9
                        Case Else : Call ResetFrontDartOption()
                    End Select
                    cmbShoulderDartPos.Enabled = False ' Shoulder dart position

                Case "One Shoulder"
                    Call EnableFrontDarts(False)
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True 'two darts
                    UFDartBtns(4).Enabled = True 'double dart
                    UFDartBtns(5).Enabled = True 'round dart
                    ' The accepted values match the four re-enabled buttons. Any other value is
                    ' reset.
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5
                        Case Else : Call ResetFrontDartOption()
                    End Select
                    cmbShoulderDartPos.Enabled = False ' Shoulder dart position

                Case "Criss Cross"
                    Call EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(1).Enabled = True 'one darts
                    ' The reset runs for any value other than 0 or 1, the two buttons enabled
                    ' above.
                    If udtStyle.FDarts <> 0 And udtStyle.FDarts <> 1 Then
                        Call ResetFrontDartOption()
                    End If

                Case "Twist"
                    Call EnableFrontDarts(False)
                    Call ResetFrontDartOption()
                    ' The front dart buttons are off and the selection is reset, but the vertical
                    ' dart point combo is explicitly turned on.
                    cmbDartPtVert.Enabled = True ' Vertical --> Parallel Dart Option
                Case "Mock Wrap"
                    Call EnableFrontDarts(False)
                    ' Instead of calling ResetFrontDartOption, this writes both the numeric and
                    ' text dart fields directly. It then checks the button whose index equals the
                    ' eDarting value, which relies on buttons being indexed by FDarts.
                    udtStyle.FDarts = eDarting.dRegular
                    udtStyleText.FDarts = "No Darts"
                    UFDartBtns(udtStyle.FDarts).Checked = True
                Case "Peplum"
                    Call EnableFrontDarts(True)
                    UFDartBtns(3).Enabled = False
                    UFDartBtns(10).Enabled = False
                    ' Only the two buttons disabled for Peplum force a reset. Every other current
                    ' choice is kept.
                    Select Case udtStyle.FDarts
                        Case 3, 10 : Call ResetFrontDartOption()
                    End Select
            End Select

            'Special Case - Disables back darts (shoulder, pleat, etc) if front dart names conflict. --------------------------------------------
            ' ******* This must remain always at the end of this routine ******************************************************************
            Select Case giGarmentType
                ' Runs after every branch, including style names that match no case. Garment types
                ' other than dress and jumpsuit skip it.
                Case eGarments.gtDress : Call EnableDressDartsByBodiceLength()
                Case eGarments.gtJSuit : Call EnableJumpsuitDartsByBodiceLength()
            End Select
            '----------------------------------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            ' Resolves to this routine's own name, which GeneralError receives with the exception.
            ' The exception is not rethrown, so the caller continues with whatever button state
            ' was set before the failure.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub


End Module
