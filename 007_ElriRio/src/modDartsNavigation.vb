

''' <summary>
''' Switches the back and front dart controls on or off to suit the selected upper style, and keeps
''' the stored dart choice off any button it has just disabled. EnableBackDartsByStyle and
''' EnableFrontDartsByStyle match the style text to a rule and call EnableBackDarts or
''' EnableFrontDarts. They then disable single option buttons and, when the stored option names a
''' disabled button, reset it through ResetBackDartOption or ResetFrontDartOption. Last, they call
''' the matching torso routine. The torso routines set their whole group of controls from one flag
''' and, outside style loading, clear the torso dart count and waist pleats they disable.
''' </summary>
Module modDartsNavigation

    ''' <summary>
    ''' Each rule enables the group before disabling single buttons; swapping those two steps would
    ''' leave every button enabled. An exception anywhere, including inside
    ''' EnableBackTorsoDartsByStyle, is logged by GeneralErrorNoDialog under this method's name and
    ''' is not rethrown, so controls set before the failure keep their new state.
    ''' </summary>
    Friend Sub EnableBackDartsByStyle()

        Try

            Select Case udtStyleText.UStyle

                ' 1 or NONE 
                Case "Bib Top", "Hooded Wrap", "Cape", "Shrug", "Bolero", "Jeans", "Peasant",
                    "Tie Front", "Caftan", "Oversized Shirt", "Casual Shirt", "Pinafore", "Dress Shirt",
                    "Oversized", "Classic Vest", "Capelet", "Layered Cape", "Pleated Shrug",
                    "Petal Capelet", "Cloak", "Formal Vest", "Side Placket", "Ballerina", "Ribbing Inset",
                    "Puzzle", "Tie Top", "Sundress", "Tank", "Sweatshirt", "Warm Up", "Raglan",
                    "Skirted Leotard", "Bodysuit"

                    EnableBackDarts(False)

                ' 2 or BOTH
                Case "Tee Shirt", "Bandeau", "Dolman", "Kimono"

                    EnableBackDarts(True)
                    UBDartBtns(2).Enabled = False

                    ' A stored choice of 2 names the button just disabled, so it is reset; any
                    ' other stored choice is kept.
                    If udtStyle.BDarts = 2 Then
                        ResetBackDartOption()
                    End If

                ' 3 or BOTH or NONE
                Case "Halter"

                    EnableBackDarts(True)
                    UBDartBtns(2).Enabled = False

                    ' IF NONE THEN SET TO DEFAULT
                    If udtStyle.BDarts = 2 Then
                        ResetBackDartOption()
                    End If

                    ' Only garment type 5 at ULength 3 also disables button 1. This test reads
                    ' BDarts after the reset above, so if that reset leaves it at 1 it is reset a
                    ' second time.
                    Select Case giGarmentType

                        Case 5

                            Select Case udtStyle.ULength

                                Case 3

                                    UBDartBtns(1).Enabled = False

                                    ' IF NONE THEN SET TO DEFAULT
                                    If udtStyle.BDarts = 1 Then
                                        ResetBackDartOption()
                                    End If

                            End Select

                    End Select

                ' 4 or BOTH or NONE
                Case "Leotard"

                    EnableBackDarts(True)
                    UBDartBtns(1).Enabled = False

                    ' IF NONE THEN SET TO DEFAULT
                    If udtStyle.BDarts = 1 Then
                        ResetBackDartOption()
                    End If

                    ' At ULength 3 buttons 0, 1 and 2 all end up disabled. Only a stored 2 is
                    ' checked here, because a stored 1 was handled just above.
                    If udtStyle.ULength = 3 Then    ' Leotard lengths mini
                        UBDartBtns(0).Enabled = False
                        UBDartBtns(2).Enabled = False

                        ' IF NONE THEN SET TO DEFAULT
                        If udtStyle.BDarts = 2 Then
                            ResetBackDartOption()
                        End If

                    End If

                Case Else

                    ' With BYoke set nothing is changed here, so the buttons keep whatever state
                    ' an earlier call left them in.
                    If udtStyle.BYoke = False Then
                        EnableBackDarts(True)
                    End If

            End Select

            ' Runs for every style once the dart buttons are settled, so the torso controls follow
            ' the style even when Case Else changed nothing.
            EnableBackTorsoDartsByStyle()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    ' CALLED ONLY FROM:
    ' CONTROLBTNSAPPDATA.vb
    ' CONTROLBTNSMEASUREMENTS.vb
    ' FRMGARMENTDEFINITION.FRM
    Friend Sub EnableFrontDartsByStyle()

        Try

            ' The front lists differ from the back ones. Bandeau falls to Case Else here, and
            ' Halter gets no front darts at all. Deco, Criss Cross and Shoulder Cut Out lose their
            ' front darts, while the back rule sends them to Case Else.
            Select Case udtStyleText.UStyle

                ' 1 or NONE
                Case "Bib Top", "Hooded Wrap", "Cape", "Shrug", "Bolero", "Jeans", "Peasant",
                     "Tie Front", "Caftan", "Oversized Shirt", "Casual Shirt", "Pinafore", "Side Placket",
                     "Dress Shirt", "Classic Vest", "Formal Vest", "Oversized", "Layered Cape",
                     "Pleated Shrug", "Petal Capelet", "Cloak", "Tie Top", "Capelet", "Ballerina",
                     "Deco", "Criss Cross", "Shoulder Cut Out", "Puzzle", "Ribbing Inset",
                     "Tank", "Sweatshirt", "Warm Up", "Sundress", "Halter", "Raglan",
                     "Skirted Leotard", "Bodysuit"

                    EnableFrontDarts(False)

                ' 2 or BOTH
                Case "Tee Shirt", "Dolman", "Kimono"

                    EnableFrontDarts(True)
                    UFDartBtns(2).Enabled = False

                    If udtStyle.FDarts = 2 Then
                        ResetFrontDartOption()
                    End If

                ' 3 or BOTH or NONE
                Case "Leotard"

                    EnableFrontDarts(True)
                    UFDartBtns(1).Enabled = False

                    If udtStyle.FDarts = 1 Then
                        ResetFrontDartOption()
                    End If

                    ' Same shape as the back Leotard rule: button 1 is always off, and at ULength
                    ' 3 buttons 0 and 2 are off too, with a stored 2 reset.
                    If udtStyle.ULength = 3 Then    ' Leotard leng mini
                        UFDartBtns(0).Enabled = False
                        UFDartBtns(2).Enabled = False
                        If udtStyle.FDarts = 2 Then
                            ResetFrontDartOption()
                        End If
                    End If

                Case Else
                    If udtStyle.FYoke = False Then
                        EnableFrontDarts(True)
                    End If

            End Select

            ' SET TORSO DARTS
            EnableFrontTorsoDartsByStyle()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The style list matches the front routine's. Every other style text, including an empty one,
    ''' gets torso darts enabled. There is no Try block here, so an exception reaches the caller,
    ''' where the ByStyle methods log it.
    ''' </summary>
    Friend Sub EnableBackTorsoDartsByStyle()

        Select Case udtStyleText.UStyle

            Case "Bib Top", "Peasant", "Ballerina", "Crop Top", "Cropped", "Bandeau", "Skirted Leotard",
                 "Bodysuit", "Leotard", "Tank", "Sweatshirt", "Ribbing Inset", "Pinafore", "Puzzle", "Deco",
                  "Box", "Capelet", "Classic Vest", "Formal Vest", "Oversized", "Layered Cape", "Pleated Shrug",
                 "Petal Capelet", "Cloak"

                EnableBackTorsoDarts(False)

            Case Else

                EnableBackTorsoDarts(True)

        End Select

    End Sub

    Friend Sub EnableFrontDarts(bEnabled As Boolean)

        Try

            UFDartBtns(0).Enabled = bEnabled
            UFDartBtns(1).Enabled = bEnabled
            UFDartBtns(2).Enabled = bEnabled
            cmbShoulderDartPos.Enabled = bEnabled

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    Friend Sub EnableFrontTorsoDartsByStyle()

        Select Case udtStyleText.UStyle

            Case "Bib Top", "Peasant", "Ballerina", "Crop Top", "Cropped", "Bandeau", "Skirted Leotard",
                 "Bodysuit", "Leotard", "Tank", "Sweatshirt", "Ribbing Inset", "Pinafore", "Puzzle", "Deco",
                 "Box", "Capelet", "Classic Vest", "Formal Vest", "Layered Cape", "Pleated Shrug",
                 "Petal Capelet", "Cloak", "Oversized"

                EnableFrontTorsoDarts(False)

            Case Else

                EnableFrontTorsoDarts(True)

        End Select

    End Sub

    Friend Sub EnableBackTorsoDarts(bEnabled As Boolean)

        Try

            BTorsoDartBtns(0).Enabled = bEnabled
            BTorsoDartBtns(1).Enabled = bEnabled

            cmbBLDartLength.Enabled = bEnabled
            cmbBUDartLength.Enabled = bEnabled

            chkBWaistPleats.Enabled = bEnabled

            cmbBTorsoDartPosition.Enabled = bEnabled

            ' Only when disabling outside style loading is the count set to 0 and the button at
            ' that index, button 0, checked, and pleats cleared both on screen and in udtStyle.
            ' While gbLoadStyle is True the stored count and pleat flag stay as loaded.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.NumBTorsoDarts = 0
                BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
                chkBWaistPleats.Checked = False
                udtStyle.BWaistPleats = False
            End If

            ' Runs whatever bEnabled is, even while loading. Back dart choices 1 and 2 always
            ' disable and clear the waist pleats, overriding the enable set above, so this step
            ' has to stay after it.
            Select Case udtStyle.BDarts

                Case 1, 2

                    chkBWaistPleats.Enabled = False
                    chkBWaistPleats.Checked = False
                    udtStyle.BWaistPleats = False

            End Select

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    Friend Sub EnableFrontTorsoDarts(bEnabled As Boolean)

        Try

            FTorsoDartBtns(0).Enabled = bEnabled
            FTorsoDartBtns(1).Enabled = bEnabled

            cmbFLDartLength.Enabled = bEnabled
            cmbFUDartLength.Enabled = bEnabled

            chkFWaistPleats.Enabled = bEnabled

            cmbFTorsoDartPosition.Enabled = bEnabled

            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.NumFTorsoDarts = 0
                FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                chkFWaistPleats.Checked = False
                udtStyle.FWaistPleats = False
            End If

            ' Same rule for the front: FDarts 1 or 2 turns the front waist pleats off after the
            ' group enable.
            Select Case udtStyle.FDarts

                Case 1, 2

                    chkFWaistPleats.Enabled = False
                    chkFWaistPleats.Checked = False
                    udtStyle.FWaistPleats = False

            End Select

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

End Module
