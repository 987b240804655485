''' <summary>
''' Resets a garment style's options to values that fit the chosen style. The inputs are the style
''' name in udtStyleText.UStyle and other fields already set on the shared udtStyle record. Every
''' assignment writes a numeric code to udtStyle and its display name to the same field of
''' udtStyleText, so the two records stay paired. When udtGlobal.InterfaceStyle is 1, the matching
''' entry of a button array, indexed by that code, is checked. Each reset reads fields that other
''' resets write, such as FDarts, FNeckline, BNeckline and UClosure, so the result depends on which
''' resets have already run.
''' </summary>
Module modResetComponentOptions

    ''' <summary>
    ''' When bEnabled is True, the name and description are cleared and the status bar item is
    ''' hidden. When False, the current name is shown with a label prefix and the item is made
    ''' visible.
    ''' </summary>
    Friend Sub ResetStyleName(bEnabled As Boolean)
        If (bEnabled) Then
            udtStyle.StyleName = ""
            udtStyle.Description = ""
            frmMain.sbStyleName.Caption = udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            frmMain.sbStyleName.Caption = "Style Name: " + udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

    End Sub

    ''' <summary>
    ''' Only garment types 6 and 8 are touched; for other types WaistFit keeps its value. For
    ''' example, LWaist 3 gives WaistFit 2 "Unfitted", and any other LWaist gives 1 "Fitted".
    ''' </summary>
    Friend Sub ResetWaistFit()
        Select Case giGarmentType
            Case 6, 8
                Select Case udtStyle.LWaist
                    Case 3
                        udtStyle.WaistFit = 2
                        udtStyleText.WaistFit = "Unfitted"
                    Case Else
                        udtStyle.WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Picks the front dart code from the style name, then from neckline, yoke and length codes.
    ''' Style names that no branch assigns keep their current FDarts.
    ''' </summary>
    Friend Sub ResetFrontDartOption()

        Try
            Select Case udtStyleText.UStyle
                Case "Yoked"
                    ' With a front yoke, seam codes 2, 3 and 5 allow no darts. Other seams keep an
                    ' existing code of 0, 1 or 8 and turn any other code into Side.
                    If udtStyle.FYoke = True Then
                        Select Case udtStyle.YokeSeam
                            Case 2, 3, 5
                                udtStyle.FDarts = 0
                                udtStyleText.FDarts = "No Darts"
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 0, 1, 8
                                    Case Else
                                        udtStyle.FDarts = 1
                                        udtStyleText.FDarts = "Side"
                                End Select
                        End Select
                    Else
                        ' Without a yoke, only ULength 3 forces Side; other lengths leave FDarts
                        ' unchanged.
                        If udtStyle.ULength = 3 Then
                            udtStyle.FDarts = 1
                            udtStyleText.FDarts = "Side"
                        End If
                    End If
                Case "Dress Shirt", "Inset Yoke", "Casual", "Casual Shirt", "Straight Arm", "Tank", "Trench Coat", _
                     "Kimono Robe", "Oversized Shirt", "Caftan", "Bolero Vest", "Tie Front", "Waistband", _
                     "Bib Top", "Box", "Cape", "Peasant", "Oversized", "Panel", "Jeans", "Bolero", "Shrug", _
                     "Overalls", "Coveralls", "Belted", "Hoodie", "Asymmetrical", "Hooded Wrap", "Capelet", _
                     "Swing Cape", "Motorcycle", "Layered Cape", "Crossover Wrap", "Poncho", "Deco Cape", _
                     "Pleated Capelet", "Petal Capelet", "Wench Cape", "Evening Cloak", "Classic Vest", _
                     "Pinafore Vest", "Tie Top", "Jumper", "Dolman", "Kimono", "Chemise", _
                     "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"

                Case "Tee Shirt", "Side Placket"
                    Select Case udtStyle.FNeckline
                        Case 24, 25
                            udtStyle.FDarts = 6
                            udtStyleText.FDarts = "Neckline"
                        Case Else
                            ' For example, FNeckline 1 with ULength 2 gives Side (1), while
                            ' ULength 1 gives No Darts (0).
                            If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                                udtStyle.FDarts = 1
                                udtStyleText.FDarts = "Side"
                            Else
                                udtStyle.FDarts = 0
                                udtStyleText.FDarts = "No Darts"
                            End If
                    End Select
                Case "Strapless"
                    udtStyle.FDarts = 8
                    udtStyleText.FDarts = "Shoulder Princess"
                Case "Victorian"
                    udtStyle.FDarts = 12
                    udtStyleText.FDarts = "Neckline Princess"
                Case "Swing", "Tent"
                    udtStyle.FDarts = 11
                    udtStyleText.FDarts = "Blouson"
                Case "Yoked Swing"
                    udtStyle.FDarts = 4
                    udtStyleText.FDarts = "Shoulder"
                Case "Twist"
                    udtStyle.FDarts = 7
                    udtStyleText.FDarts = "Center"
                Case Else
                    ' Necklines 24 and 25 take the Neckline dart (6) for any style that reaches
                    ' this branch, before length is looked at.
                    Select Case udtStyle.FNeckline
                        Case 24, 25
                            udtStyle.FDarts = 6
                            udtStyleText.FDarts = "Neckline"
                        Case Else
                            ' Lengths 2 and 3 choose the dart by style name, and every other
                            ' length gives Side. For example, "Classic" with ULength 3 gives 4
                            ' "Shoulder", and "Classic" with ULength 1 gives 1 "Side". Style names
                            ' not listed in the inner Select keep their FDarts.
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    Select Case udtStyleText.UStyle
                                        Case "Classic", "Sleeveless", "One Shoulder"
                                            udtStyle.FDarts = 4
                                            udtStyleText.FDarts = "Shoulder"
                                        Case "Off Shoulder"
                                            udtStyle.FDarts = 8
                                            udtStyleText.FDarts = "Shoulder Princess"
                                        Case "Halter", "Strapped"
                                            udtStyle.FDarts = 3
                                            udtStyleText.FDarts = "Waist"
                                        Case "Strapless", "Twist"
                                        Case "Bib Top", "Yoked", "Dolman", "Kimono", "Jumper", "Tie Top", "Sundress", "Tee Shirt"
                                            udtStyle.FDarts = 0
                                            udtStyleText.FDarts = "No Darts"
                                    End Select
                                Case Else
                                    udtStyle.FDarts = 1
                                    udtStyleText.FDarts = "Side"
                            End Select
                    End Select
            End Select
            ' FDarts is used as an index into UFDartBtns, so every code assigned above must have a
            ' button at that position.
            If udtGlobal.InterfaceStyle = 1 Then
                UFDartBtns(udtStyle.FDarts).Checked = True
            End If

        Catch ex As Exception
            ' Errors are reported under this method's name, and the Try ends, so no further fields
            ' are changed.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the back dart code in stages, and each later stage can override an earlier one. The
    ''' stages go by style name, then front darts, front neckline, back neckline and shoulder
    ''' length. It reads udtStyle.FDarts, so its result depends on whether ResetFrontDartOption ran
    ''' first.
    ''' </summary>
    Friend Sub ResetBackDartOption()

        Try
            Select Case udtStyleText.UStyle
                Case "Yoked"
                    ' For yoked styles, seam 4 clears the back dart. Other seams keep codes 0, 1
                    ' and 5 and turn any other code into No Darts.
                    Select Case udtStyle.YokeSeam
                        Case 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                        Case Else
                            Select Case udtStyle.BDarts
                                Case 0, 1, 5
                                Case Else
                                    udtStyle.BDarts = 0
                                    udtStyleText.BDarts = "No Darts"
                            End Select
                    End Select
                Case "Tie Top", "Jumper", "Kimono Robe", "Trench Coat", "Tee Shirt", "Sleeveless", _
                     "Dress Shirt", "Halter", "Sundress", "Tank", "Casual", "Casual Shirt", _
                     "Straight Arm", "Bolero", "Tie Front", "Oversized Shirt", "Caftan", _
                     "Bolero Vest", "Peasant", "Waistband", "Bustier", "Bib Top", "Yoked Swing", _
                     "Cape", "Dolman", "Kimono", "Off Shoulder", "Oversized", "Panel", "Jeans", _
                     "Shrug", "Overalls", "Coveralls", "Bias Cut Slip", "Hoodie", "Asymmetrical", _
                     "Hooded Wrap", "Strapped", "Empire Sundress", "Camisole", "Empire Peasant", "Capelet", _
                     "Swing Cape", "Motorcycle", "Layered Cape", "Crossover Wrap", "Poncho", "Warm Up", _
                     "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape", "Evening Cloak", "Chemise", _
                     "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Strapless"
                    udtStyle.BDarts = 5
                    udtStyleText.BDarts = "Shoulder Princess"
                Case "Victorian"
                    udtStyle.BDarts = 7
                    udtStyleText.BDarts = "Neckline Princess"
                Case Else
                    ' Unlisted styles take the default code from udtDefault, with a name from
                    ' GetDefaultBackShoulderDartName so that the text matches.
                    udtStyle.BDarts = udtDefault.BDarts
                    udtStyleText.BDarts = GetDefaultBackShoulderDartName()
            End Select

            '   Reset darts if the following occur
            '       1.  +45 degree shoulder diagram and Blouson Front Darts
            Select Case udtStyle.FDarts
                Case 11
                    If udtSetting.ShoulderLength > 0 Then
                        udtStyle.BDarts = 0
                        udtStyleText.BDarts = "No Darts"
                    Else
                        ' With no shoulder length, codes above 4 go back to the default and codes
                        ' 0 to 4 are kept.
                        If udtStyle.BDarts > 4 Then
                            udtStyle.BDarts = udtDefault.BDarts
                            udtStyleText.BDarts = GetDefaultBackShoulderDartName()
                        End If
                    End If
            End Select

            ' These front neckline codes allow no back darts, whatever the style stage chose.
            Select Case udtStyle.FNeckline
                Case 4, 7, 15, 17, 19, 20, 21, 33
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
            End Select

            Select Case udtStyle.BNeckline
                Case 16
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
            End Select

            ' Any non-zero shoulder length removes dart codes 1 to 4, and codes 5 and up are kept.
            ' For example, Strapless (5) and Victorian (7) keep their princess darts.
            If udtSetting.ShoulderLength <> 0 Then
                If udtStyle.BDarts > 0 And udtStyle.BDarts < 5 Then
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                End If
            End If

            ' BDarts indexes UBDartBtns, so the final code must be a valid button position.
            If udtGlobal.InterfaceStyle = 1 Then
                UBDartBtns(udtStyle.BDarts).Checked = True
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Special styles keep a neckline only from their allowed set and otherwise fall back to a set
    ''' default. All other styles are forced to Jewel. Strapped, for example, keeps any of 2, 3, 4,
    ''' 5, 6, 17, 19, 22 or 26 and otherwise becomes Scoop.
    ''' </summary>
    Friend Sub ResetFrontNecklineOption()

        Try
            Select Case udtStyleText.UStyle
                Case "Twist", "Belted"
                    udtStyle.FNeckline = 3
                    udtStyleText.FNeckline = "Straight Vee"
                Case "Sundress"
                    Select Case udtStyle.FNeckline
                        Case 3, 22
                        Case Else
                            udtStyle.FNeckline = 3
                            udtStyleText.FNeckline = "Straight Vee"
                    End Select
                Case "Strapped"
                    Select Case udtStyle.FNeckline
                        Case 2, 3, 4, 5, 6, 17, 19, 22, 26
                        Case Else
                            udtStyle.FNeckline = 2
                            udtStyleText.FNeckline = "Scoop"
                    End Select
                Case "Off Shoulder"
                    Select Case udtStyle.FNeckline
                        Case 2, 3
                        Case Else
                            udtStyle.FNeckline = 2
                            udtStyleText.FNeckline = "Scoop"
                    End Select
                Case Else
                    ' Closure codes 11 to 14 are each paired with one front neckline in
                    ' ResetFrontClosureOption. Because the neckline becomes Jewel here, those
                    ' closures are replaced with Single Breasted first.
                    Select Case udtStyle.UClosure
                        Case 11, 12, 13, 14
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                    End Select
                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    ' The neck shape is reset only in this branch, after the neckline code changes
                    ' to Jewel.
                    AllFormSettings.ResetNeckShape()
            End Select
            If udtGlobal.InterfaceStyle = 1 Then
                FNeckBtns(udtStyle.FNeckline).Checked = True
            End If
            ' The front neck depth is updated after the neckline code and its button are set, so
            ' it sees the new code.
            If udtGlobal.InterfaceStyle = 1 Then
                ChangeFrontNeckDepth()
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other resets, this method has no Try, so an exception goes to the caller. Every
    ''' branch assigns a code, so the previous back neckline is never kept.
    ''' </summary>
    Friend Sub ResetBackNecklineOption()

        Select Case udtStyleText.UStyle
            Case "Victorian"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
            Case "Corset 3"
                udtStyle.BNeckline = 6
                udtStyleText.BNeckline = "Square"
            Case "Corset 5", "Strapped", "Off Shoulder"
                udtStyle.BNeckline = 2
                udtStyleText.BNeckline = "Scoop"
            Case Else
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
        End Select
        ' BNeckline indexes BNeckBtns; then the back neck depth is updated from the new code.
        If udtGlobal.InterfaceStyle = 1 Then
            BNeckBtns(udtStyle.BNeckline).Checked = True
        End If
        If udtGlobal.InterfaceStyle = 1 Then
            ChangeBackNeckDepth()
        End If

    End Sub

    ''' <summary>
    ''' Builds the upper closure in stages: style name, collar, front neckline, hem shape, and then
    ''' the pairings that closures 11 to 14 need. Each stage can overwrite the one before. At the
    ''' end, the lower closure is copied from the upper. Styles not listed in the first Select keep
    ''' their current UClosure as the starting value.
    ''' </summary>
    Friend Sub ResetFrontClosureOption()

        Try
            Select Case udtStyleText.UStyle
                Case "One Shoulder"
                    udtStyle.UClosure = 5
                    udtStyleText.UClosure = "Side Zipper"
                Case "Mock Wrap", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", _
                        "Corset 6", "Peasant", "Twist", "Shrug", "Bustier", "Bolero Vest", "Waistband", _
                        "Scarf Wrap", "Wrap", "Bolero", "Belted", "Bias Cut Slip", "Hoodie", _
                        "Asymmetrical", "Hooded Wrap", "Pleated", "Asian", "Criss Cross", "Empire Sundress", _
                        "Camisole", "Empire Peasant", "Chemise", "Kimono Robe", "Layered Cape", _
                        "Crossover Wrap", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                Case "Wrap Dress"
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                ' For example, "Dress Shirt" with FNeckline 28 gives Single Breasted, and that
                ' survives the neckline stage because 1 is not 7 or 8. With FNeckline 3, Button
                ' Placket (8) is set here and then changed to Single Breasted by the neckline
                ' stage.
                Case "Dress Shirt"
                    If udtStyle.FNeckline = 28 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    Else
                        udtStyle.UClosure = 8
                        udtStyleText.UClosure = "Button Placket"
                    End If
                    If udtGlobal.InterfaceStyle = 1 Then
                        cmbButton.Enabled = True
                    End If
            End Select

            '   No front closure for a notched collar
            Select Case udtStyle.CollarStyle
                ' The collar stage runs after the style stage, so collar 33 or a listed collar
                ' overrides any closure the style chose.
                Case 33
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                Case 9, 11, 20, 23, 24, 40, 42
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
            End Select

            ' Each neckline group lists the closures it cannot take, and those become Single
            ' Breasted. Necklines 8, 20, 21, 24 and 25 allow no closure at all.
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
                    If (udtStyle.UClosure = 7) Or (udtStyle.UClosure = 8) Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case 8, 20, 21, 24, 25
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
            End Select

            ' Hem shape 8 forces Front Zipper and overrides every earlier stage. Only the pairing
            ' check below can still change it, and 3 is not one of the paired codes.
            Select Case udtStyle.HemShape
                Case 8
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"
            End Select

            ' Closures 11 to 14 are each valid only with one neckline: 13 with 13, 12 with 30, 11
            ' with 29 and 14 with 14. For example, UClosure 12 with FNeckline 1 becomes 1 "Single
            ' Breasted".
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
                Case 11
                    If udtStyle.FNeckline <> 29 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case 14
                    If udtStyle.FNeckline <> 14 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                    End If
            End Select
            ' The lower garment closure follows the final upper closure in both code and text.
            udtStyle.LClosure = udtStyle.UClosure
            udtStyleText.LClosure = udtStyleText.UClosure

            ' Only the listed codes check a button. For codes 4 and 6, no button is checked, and
            ' codes outside the list fall through with no button change either.
            Select Case udtStyle.UClosure
                Case 0, 1, 2, 3, 5, 7, 8, 15
                    If udtGlobal.InterfaceStyle = 1 Then
                        UClosureBtns(udtStyle.UClosure).Checked = True
                    End If
                Case 4
                Case 6
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Victorian and Bustier always get a back zipper. Other styles start from No Closure, and hem
    ''' shape 8 then turns on the zipper.
    ''' </summary>
    Friend Sub ResetBackClosureOption()

        Try
            Select Case udtStyleText.UStyle
                Case "Victorian", "Bustier"
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                Case Else
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"

                    Select Case udtStyle.HemShape
                        Case 8
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                    End Select

                    Select Case udtStyle.BNeckline
                        Case 7, 14
                            If udtStyle.BClosure <> 0 And udtStyle.BClosure = 1 Then
                                udtStyle.BClosure = 1
                                udtStyleText.BClosure = "Back Zipper"
                            End If
                    End Select

                    If udtStyle.TrainStyle = 1 Then
                        If udtStyle.BClosure <> 1 Then
                            udtStyle.BClosure = 0
                            udtStyleText.BClosure = "No Closure"
                        End If
                    End If
            End Select

            ' BClosure indexes BClosureBtns, so the code chosen above must be a valid button
            ' position.
            If udtGlobal.InterfaceStyle = 1 Then
                BClosureBtns(udtStyle.BClosure).Checked = True
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' When gbLoadStyle is True nothing is assigned, so the function returns Boolean's default of
    ''' False.
    ''' </summary>
    Friend Function ResetCollarOption() As Boolean

        ' While a style is being loaded, its saved collar is kept. Returns True when the collar was reset.
        If gbLoadStyle = False Then
            ResetCollarOption = True
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            If udtGlobal.InterfaceStyle = 1 Then
                CollarBtns(udtStyle.CollarStyle).Checked = True
            End If
        End If

    End Function

    ''' <summary>
    ''' Guarded by gbLoadStyle like ResetCollarOption, so a style being loaded keeps its saved
    ''' sleeve. When not loading, it also zeroes gdCapDiff along with setting the sleeve to code 0.
    ''' </summary>
    Friend Sub ResetSleeveOption()

        If gbLoadStyle = False Then
            gdCapDiff = 0
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            If udtGlobal.InterfaceStyle = 1 Then
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
            End If
        End If

    End Sub
End Module
