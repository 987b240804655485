''' <summary>
''' Sets which front and back closure option buttons are enabled for the chosen garment style,
''' neckline and garment type, and resets a held closure choice when it no longer fits.
''' EnableFrontClosuresByStyle and EnableBackClosuresByStyle each first call their
''' Set...ClosureStyles routine, which refreshes necklines, darts, hem shape, collars and pleats,
''' and sets the button combo's enabled state. The style rules then run. They read and write the
''' shared udtStyle codes and udtStyleText labels, the UClosureBtns and BClosureBtns arrays, and
''' cmbButton. Most style cases first switch a whole button group with one call and then change
''' single buttons, so that order must be kept.
''' </summary>
Module modClosureNavigation

    Friend Sub EnableFrontClosuresByStyle()

        ' Set by the knit, loop and hook branches of the final Case Else, so the reset and
        ' re-enable happen once, after the Select.
        Dim bResetFrontElements As Boolean = False

        Try
            ' Runs before the style rules, because EnableFrontClosures below sets cmbButton again
            ' and can override the combo state set here.
            SetFrontClosureStyles()

            ' Branches on the style's display text, so each string must match udtStyleText.UStyle
            ' exactly. A style not listed in any case falls to Case Else, which decides by the
            ' held closure and neckline instead.
            Select Case udtStyleText.UStyle
                Case "Side Placket"
                    ' The whole group is enabled first and button 5 is disabled after. Swapping
                    ' these two steps would let the bulk call re-enable Overlap.
                    EnableFrontClosures(True)
                    UClosureBtns(5).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 5
                            ' 5 = Overlap - not allowed with side placket, sets to Single Breast
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                    End Select
                Case "Halter", "Swing Cape", "Caftan", "Crop Top", "Cropped", "Cape", "Warm Up", "Capelet", "Weskit", "Box"
                    EnableFrontClosures(True)

                Case "Peasant", "Ribbing Inset", "Ballerina", "Puzzle", "Deco", "Scarf Wrap", "Bolero Vest", "Wrap", "Bolero",
                     "Overlapped Shrug", "Hoodie", "Hooded Wrap", "Layered Cape", "Pleated Shrug", "Petal Capelet"
                    ' These styles allow no front closure at all, so every button is disabled and
                    ' the held choice is reset.
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Tie Front"
                    ' Everything is disabled and reset first, then only buttons 1, 2 and 8 are
                    ' turned back on. Because of this order, the reset runs while those three are
                    ' still disabled.
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(8).Enabled = True

                Case "Shrug"
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(0).Enabled = True

                    ' Closures 3, 5, 7, 8 and 17 are forced to 1, Single Breasted. Cases 4 and 6
                    ' have empty bodies, so those values are kept, as is any value not listed,
                    ' including 0.
                    Select Case udtStyle.UClosure
                        Case 3, 5, 7, 8, 17
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                        Case 4
                        Case 6
                    End Select

                Case "Cloak"
                    EnableFrontClosures(True)
                    UClosureBtns(0).Enabled = False
                    ' While a saved style is loading (gbLoadStyle True), a held closure of 0 is
                    ' kept even though its button is now disabled. Otherwise it is reset.
                    If gbLoadStyle = False And udtStyle.UClosure = 0 Then
                        ResetFrontClosureOption()
                    End If

                Case "Dress Shirt"
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Classic Vest", "Pinafore", "Pinafore Vest", "Formal Vest"
                    EnableFrontClosures(True)
                    ' Buttons 0, 5, 7 and 8 are disabled. Closure 11 is also reset here, though no
                    ' button 11 is touched in this case. Cases 6, 9 and 10 are empty and keep
                    ' their value.
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False

                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 0, 5, 7, 8, 11
                            ResetFrontClosureOption()
                        Case 6
                        Case 9
                        Case 10
                    End Select


                Case "Overalls", "Sundress", "Bib Top", "Tie Top"
                    EnableFrontClosures(True)

                    ' Loop and hook buttons are disabled, and a held 7 or 8 is reset. All other
                    ' closures stay selectable.
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            ResetFrontClosureOption()
                    End Select

                Case "Peplum", "Tail Coat"
                    EnableFrontClosures(True)
                    ' Overlap and No Closure are disabled, and a held 0 or 5 is reset.
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(0).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 0, 5
                            ResetFrontClosureOption()
                    End Select

                Case "Jeans"
                    EnableFrontClosures(True)
                    ' No Closure, loop and hook are disabled, and a held 0, 7 or 8 is reset.
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 0, 7, 8
                            ResetFrontClosureOption()
                    End Select

                Case "Leotard", "Bodysuit"
                    ' Only buttons 0 and 3 stay enabled. Any other held value is reset: for
                    ' example, UClosure 1 fails both tests and is reset.
                    EnableFrontClosures(False)
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(3).Enabled = True
                    If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 3 Then
                        ResetFrontClosureOption()
                    End If

                Case "Skirted Leotard"
                    ' All front buttons are disabled, but the held closure is not reset, so it
                    ' remains selected.
                    EnableFrontClosures(False)

                Case Else
                    ' Knit, loop and hook closures are valid only with their matching neckline: 14
                    ' with 14, 13 with 13, 11 with 29, and 12 with 30. For example, UClosure 11
                    ' with FNeckline 29 just disables the buttons, while FNeckline 5 sets the
                    ' reset flag. Any other closure enables the whole group.
                    Select Case udtStyle.UClosure
                        Case 14 'One Button Knit
                            If udtStyle.FNeckline = 14 Then
                                EnableFrontClosures(False)
                            Else 'neckline was changed - reset
                                bResetFrontElements = True
                            End If
                        Case 13 'Two Button Knit
                            If udtStyle.FNeckline = 13 Then
                                EnableFrontClosures(False)
                            Else 'neckline was changed - reset
                                bResetFrontElements = True
                            End If
                        Case 11 'Loop closure
                            If udtStyle.FNeckline = 29 Then
                                EnableFrontClosures(False)
                            Else 'neckline was changed - reset
                                bResetFrontElements = True
                            End If
                        Case 12 'Hook
                            If udtStyle.FNeckline = 30 Then
                                EnableFrontClosures(False)
                            Else 'neckline was changed - reset
                                bResetFrontElements = True
                            End If
                        Case Else
                            EnableFrontClosures(True)
                    End Select
            End Select

            ' EnableFrontClosures runs after the reset, so its combo and neckline checks see the
            ' closure as it stands after the reset.
            If bResetFrontElements = True Then
                ResetFrontClosureOption()
                EnableFrontClosures(True)
            End If

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' Errors here are reported through GeneralErrorNoDialog. The other routines in this
            ' module call GeneralError.
            GeneralErrorNoDialog(sProcName, excep)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of EnableFrontClosuresByStyle. It refreshes the dependent settings first
    ''' and then applies the per-style back closure rules.
    ''' </summary>
    Friend Sub EnableBackClosuresByStyle()

        Try

            SetBackClosureStyles()

            Select Case udtStyleText.UStyle
                Case "Swing Cape", "Caftan", "Inset Panel", "Puzzle", "Deco", "Scarf Wrap", "Crop Top", "Cropped", "Cape", "Warm Up", "Capelet", "Weskit", "Box"
                    ' The back group is switched through AllFormSettings.EnableBackClosures,
                    ' unlike the front group, which uses EnableFrontClosures in this module.
                    AllFormSettings.EnableBackClosures(True)
                Case "Raglan"
                    AllFormSettings.EnableBackClosures(True)
                    ' Raglan disables the belt button (4) and resets a held belt.
                    BClosureBtns(4).Enabled = False
                    If udtStyle.BClosure = 4 Then
                        ResetBackClosureOption()
                    End If

                Case "Classic Vest", "Pinafore", "Pinafore Vest", "Formal Vest", "Overalls", "Jeans", "Peasant", "Dress Shirt",
                     "Ribbing Inset", "Ballerina", "Shrug", "Cloak", "Bolero Vest", "Wrap", "Bolero", "Overlapped Shrug", "Hoodie",
                     "Hooded Wrap", "Empire Sundress", "Camisole", "Empire Peasant", "Layered Cape", "Pleated Shrug", "Petal Capelet"
                    ' These styles allow no back closure, so the group is disabled and the held
                    ' choice is reset.
                    AllFormSettings.EnableBackClosures(False)
                    ResetBackClosureOption()

                Case "Sundress", "Halter", "Bib Top", "Tie Top"
                    AllFormSettings.EnableBackClosures(True)
                    BClosureBtns(4).Enabled = False
                    ' Belt (4) and triangle (2) are disabled. A held 2 or 4 is reset, and any
                    ' other value is kept by the empty Case Else.
                    BClosureBtns(2).Enabled = False

                    Select Case udtStyle.BClosure
                        Case 2, 4 'triangle, belt
                            ResetBackClosureOption()
                        Case Else
                    End Select

                Case "Peplum", "Tail Coat"
                    AllFormSettings.EnableBackClosures(True)
                    BClosureBtns(4).Enabled = False
                    If udtStyle.BClosure = 4 Then
                        ResetBackClosureOption()
                    End If

                Case "Leotard", "Bodysuit"
                    AllFormSettings.EnableBackClosures(True)
                    BClosureBtns(4).Enabled = False
                    ' Buttons 2, 3 and 4 are disabled, and the Case 2 To 4 reset covers exactly
                    ' those three values.
                    BClosureBtns(2).Enabled = False
                    BClosureBtns(3).Enabled = False
                    Select Case udtStyle.BClosure
                        Case 2 To 4
                            ResetBackClosureOption()
                    End Select

                Case "Skirted Leotard"
                    AllFormSettings.EnableBackClosures(False)
                    ResetBackClosureOption()

                Case Else
                    ' Front necklines 11 to 14, 29, 30 and 34 disable the back group without
                    ' resetting the held back closure. Otherwise, back neckline 1 enables the
                    ' group, and any other back neckline leaves the buttons as earlier steps set
                    ' them.
                    Select Case udtStyle.FNeckline
                        Case 11 To 14, 29, 30, 34 'Closure necklines - no back closure
                            AllFormSettings.EnableBackClosures(False)
                            Exit Select

                        Case Else
                            Select Case udtStyle.BNeckline
                                Case 1
                                    AllFormSettings.EnableBackClosures(True)
                                Case Else
                            End Select
                    End Select
            End Select

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes every option group that depends on the front closure. It then adjusts dress skirt
    ''' settings for garment type 3 and sets cmbButton from the front and back closure codes.
    ''' </summary>
    Friend Sub SetFrontClosureStyles()

        Try

            ' Raised for the duration of this routine. It is lowered at the end of the Try block.
            gbSetFrontClosure = True

            ' Each refresh below runs only while its own gbSet flag is False.
            If gbSetFrontNeck = False Then
                EnableFrontNecklinesByStyle()
            End If

            If gbSetBackNeck = False Then
                EnableBackNecklinesByStyle()
            End If

            If gbSetFrontDarts = False Then
                EnableFrontDartsByStyle()
            End If

            If gbSetBackDarts = False Then
                EnableBackDartsByStyle()
            End If

            ' Garment type 5 never gets its hem shape refreshed here.
            If gbSetHemShape = False And giGarmentType <> 5 Then
                EnableHemShapeByStyle()
            End If

            If gbSetCollars = False Then
                EnableCollarStylesByNeckline()
            End If

            ' Dresses (type 3) use dress skirt pleats, types 2 and 4 use general pleats, and any
            ' other type gets no pleat refresh here.
            Select Case giGarmentType
                Case 3
                    EnableDressSkirtPleatsByStyle()
                Case 2, 4
                    EnablePleatsByStyle()
            End Select

            ' For dresses, closures 1 to 3, 7, 8 and 17 force skirt styles 7, 8 and 12 to 18 back
            ' to 1, Classic. For example, UClosure 2 with LStyle 14 becomes LStyle 1.
            If giGarmentType = 3 Then
                Select Case udtStyle.UClosure
                    Case 1 To 3, 7, 8, 17 '1,2,3,7,8,17
                        Select Case udtStyle.LStyle
                            Case 7, 8, 12 To 18
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                                ' DressSkirtBtns is indexed by the style code, so checking index 1
                                ' selects the Classic button.
                                DressSkirtBtns(udtStyle.LStyle).Checked = True
                        End Select
                End Select

                ' The wrap shape is set to 1, Straight, on every call for a dress, whatever the
                ' closure.
                udtStyle.SkirtWrapShape = 1
                udtStyleText.SkirtWrapShape = "Straight"
                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            End If

            ' Closures not listed leave cmbButton as it was.
            Select Case udtStyle.UClosure
                Case 0, 3, 5 'no closure, zipper, overlap
                    cmbButton.Enabled = False
                Case 1, 2, 7, 8 '1 = single breast, 2 = 1-button knit
                    cmbButton.Enabled = True
            End Select

            ' Back lacing enables the combo after the front check, so for example front zipper (3)
            ' with back lacing ends with the combo enabled.
            If udtStyle.BClosure = 3 Then 'lacing
                cmbButton.Enabled = True
            End If

            gbSetFrontClosure = False

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the settings that depend on the back closure code, then hem shape and pleats.
    ''' </summary>
    Friend Sub SetBackClosureStyles()

        Try
            ' Raised while this routine runs and lowered at the end of the Try block.
            gbSetBackClosure = True

            Select Case udtStyle.BClosure
                Case 0 'no closure
                    If gbSetBackNeck = False Then
                        EnableBackNecklinesByStyle()
                    End If

                Case 4 'belt
                    ' Belt disables back necklines, collars, hem shape and hem treatment, and
                    ' forces the collar to 0, No Collar. CollarBtns is indexed by collar code,
                    ' like DressSkirtBtns.
                    EnableBackNecklines(False)
                    EnableCollarStyles(False)
                    ResetBackNecklineOption()
                    AllFormSettings.EnableHemShape(False)
                    AllFormSettings.EnableHemTreatment(False)
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"
                    CollarBtns(udtStyle.CollarStyle).Checked = True

                Case 2 'triangle
                    ' Triangle disables the back necklines and resets the back neckline choice,
                    ' but leaves collars alone.
                    EnableBackNecklines(False)
                    ResetBackNecklineOption()
                Case 3 'lacing
                    If gbSetBackNeck = False Then
                        EnableBackNecklinesByStyle()
                    End If
                    cmbButton.Enabled = True

                Case 1
                    If gbSetBackNeck = False Then
                        EnableBackNecklinesByStyle()
                    End If
                    ' Back closure 1 disables the combo and lacing (3) enables it. Codes 0, 2, 4
                    ' and any others leave it unchanged here.
                    cmbButton.Enabled = False
            End Select

            If gbSetHemShape = False And giGarmentType <> 5 Then
                EnableHemShapeByStyle()
            End If

            ' Unlike the front routine, every type other than 3 gets the general pleat refresh,
            ' including types 1 and 5.
            Select Case giGarmentType
                Case 3
                    EnableDressSkirtPleatsByStyle()
                Case Else
                    EnablePleatsByStyle()
            End Select

            gbSetBackClosure = False

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)
        End Try

    End Sub

    ''' <summary>
    ''' Sets buttons 0, 1, 2, 3, 5, 7 and 8 (and 17 for garment type 4) to bEnabled. Buttons 4, 6
    ''' and others are left as they are. The neckline rules below run even when bEnabled is True, so
    ''' enabling can still leave some buttons off.
    ''' </summary>
    Friend Sub EnableFrontClosures(ByVal bEnabled As Boolean)

        Try
            ' enable buttons
            UClosureBtns(0).Enabled = bEnabled 'No Closure
            UClosureBtns(1).Enabled = bEnabled 'Single Breast
            UClosureBtns(2).Enabled = bEnabled 'One Button Knit
            UClosureBtns(3).Enabled = bEnabled 'Zipper
            UClosureBtns(5).Enabled = bEnabled 'Overlap
            UClosureBtns(7).Enabled = bEnabled 'Loop Closure
            UClosureBtns(8).Enabled = bEnabled 'Hook

            ' enable Pantaloon Fly Front
            If giGarmentType = 4 Then
                UClosureBtns(17).Enabled = bEnabled
            End If

            ' The combo follows bEnabled only for closures 1, 2 and 8. Every other closure
            ' disables it, even when enabling.
            Select Case udtStyle.UClosure
                Case 1, 2, 8
                    cmbButton.Enabled = bEnabled
                Case Else
                    cmbButton.Enabled = False
            End Select

            Select Case udtStyle.FNeckline
                ' These necklines add no restrictions.
                Case 1, 2, 4, 6, 21, 35
                Case 34
                    ' Neckline 34 disables buttons 2, 7 and 8, and resets the closure if one of
                    ' them is held.
                    UClosureBtns(2).Enabled = False ' One Button Knit
                    UClosureBtns(8).Enabled = False ' Hook
                    UClosureBtns(7).Enabled = False ' Loop closure
                    Select Case udtStyle.UClosure
                        Case 2, 7, 8
                            ResetFrontClosureOption()
                    End Select

                Case 9, 10, 18
                    ' Necklines 9, 10 and 18 also disable the Pantaloon fly front (17), whatever
                    ' the garment type.
                    UClosureBtns(17).Enabled = False 'Pantaloon
                    UClosureBtns(2).Enabled = False 'One Button Knit
                    UClosureBtns(8).Enabled = False 'Hook
                    UClosureBtns(7).Enabled = False 'Loop closure
                    Select Case udtStyle.UClosure
                        Case 2, 7, 8, 17 'one button knit, loop, hook, Pantaloon
                            ResetFrontClosureOption()
                    End Select

                Case 11, 12
                    ' Necklines 11 and 12 disable buttons 0, 5, 7 and 8, and reset a held 0, 5, 7
                    ' or 8.
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 0, 5, 7, 8
                            ResetFrontClosureOption()
                    End Select
                Case 8, 13 To 14, 20
                    ' Only No Closure (0) and Overlap (5) stay enabled with these necklines.
                    UClosureBtns(1).Enabled = False 'Single Breast
                    UClosureBtns(2).Enabled = False 'One Button Knit
                    UClosureBtns(3).Enabled = False 'Zipper
                    If giGarmentType = 4 Then
                        UClosureBtns(17).Enabled = False 'Fly Front
                    End If
                    UClosureBtns(8).Enabled = False 'Hook
                    UClosureBtns(7).Enabled = False 'loop closure
                    ' These necklines reset the front closure, unless a knit closure 13 or 14 is
                    ' held with its matching neckline.
                    If Not ((udtStyle.FNeckline = 13 Or udtStyle.FNeckline = 14) And udtStyle.UClosure = udtStyle.FNeckline) Then
                        ' For example, FNeckline 13 with UClosure 13 keeps the closure, while
                        ' FNeckline 8 resets any held closure, including 0.
                        ResetFrontClosureOption()
                    End If

                Case Else
                    ' Any neckline not listed above disables loop and hook, even when bEnabled is
                    ' True, so for such necklines those two are never available.
                    UClosureBtns(7).Enabled = False 'loop closure
                    UClosureBtns(8).Enabled = False 'Hook
                    If udtStyle.UClosure = 7 Or udtStyle.UClosure = 8 Then
                        ResetFrontClosureOption()
                    End If
            End Select

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)
        End Try

    End Sub

End Module
