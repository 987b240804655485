Partial Module modNecklineNavigation
    ''' <summary>
    ''' Sets the front-neckline buttons for the current style text. It then clears the chosen
    ''' neckline, and the closure if needed, where the new state leaves them unfit. bEnabled is the
    ''' state for every button the style does not hold on.
    ''' </summary>
    Friend Sub EnableFrontNecklines(ByVal bEnabled As Boolean)

        Try

            Call AllFormSettings.EnableShoulderPlacketByStyle()

            ' Forcing bEnabled to False here carries through every later use, including the
            ' clearing step near the end. Dart choices 6, 7 and 12 can therefore clear the
            ' neckline even when the caller passed True.
            Select Case udtStyle.FDarts
                Case 6, 7, 12
                    bEnabled = False ' Darts disabled for V-neck
            End Select

            Select Case udtStyleText.UStyle
                Case "Inset Yoke"
                    ' In this branch these eight buttons stay on even when bEnabled is False; the
                    ' rest follow bEnabled.
                    FNeckBtns(1).Enabled = True ' V-neck - holding V-up
                    FNeckBtns(28).Enabled = True ' V-neck - holding V-down
                    FNeckBtns(3).Enabled = True ' Boat neck
                    FNeckBtns(16).Enabled = True ' Bateau neck
                    FNeckBtns(5).Enabled = True ' Square neck
                    FNeckBtns(6).Enabled = True ' Square point neck
                    FNeckBtns(33).Enabled = True ' Goddess style neck
                    FNeckBtns(2).Enabled = True ' Round neck/standard
                    FNeckBtns(4).Enabled = bEnabled ' Square neck with point
                    FNeckBtns(17).Enabled = bEnabled ' Point V-neck
                    FNeckBtns(7).Enabled = bEnabled ' Weird V
                    FNeckBtns(8).Enabled = bEnabled ' Boat neck
                    FNeckBtns(9).Enabled = bEnabled ' Slope & Point V
                    FNeckBtns(10).Enabled = bEnabled ' Flat V
                    FNeckBtns(11).Enabled = bEnabled ' Square V
                    FNeckBtns(12).Enabled = bEnabled ' Shallow U
                    FNeckBtns(13).Enabled = bEnabled ' Medium U
                    FNeckBtns(14).Enabled = bEnabled ' Deep U
                    FNeckBtns(15).Enabled = bEnabled ' Shallow Slope
                    FNeckBtns(24).Enabled = bEnabled ' Shallow V
                    FNeckBtns(25).Enabled = bEnabled ' Deep V
                    FNeckBtns(26).Enabled = bEnabled ' Deep Slope & Point
                    FNeckBtns(27).Enabled = bEnabled ' Deep Slope V
                    FNeckBtns(29).Enabled = bEnabled ' Deep V-neck - holding up
                    FNeckBtns(30).Enabled = bEnabled ' Deep V-neck - holding down
                    FNeckBtns(22).Enabled = bEnabled ' Oval
                    FNeckBtns(20).Enabled = bEnabled ' Narrow U
                    FNeckBtns(21).Enabled = bEnabled ' Wide U
                    FNeckBtns(23).Enabled = bEnabled ' Deep Oval
                    FNeckBtns(18).Enabled = bEnabled ' Swoop
                    FNeckBtns(19).Enabled = bEnabled ' Deep Swoop
                    FNeckBtns(34).Enabled = bEnabled ' Round
                    FNeckBtns(35).Enabled = bEnabled ' Deep Round

                    ' Turn off invalid choices
                    Select Case udtStyle.FNeckline
                        Case 1, 2, 3, 5, 6, 16, 28, 33
                            ' Do nothing; valid choice
                        Case Else
                            Call ResetFrontNecklineOption() ' In case currently chosen option is no longer valid
                    End Select

                Case "Yoked"
                    FNeckBtns(1).Enabled = bEnabled ' V-neck
                    FNeckBtns(2).Enabled = bEnabled ' Standard
                    FNeckBtns(3).Enabled = bEnabled ' Boat neck
                    FNeckBtns(16).Enabled = bEnabled ' Bateau neck
                    FNeckBtns(4).Enabled = bEnabled ' Square point neck
                    FNeckBtns(33).Enabled = bEnabled ' Goddess style neck
                    FNeckBtns(17).Enabled = bEnabled ' Point V neck
                    FNeckBtns(5).Enabled = bEnabled ' Square neck
                    FNeckBtns(6).Enabled = bEnabled ' Square point neck
                    FNeckBtns(7).Enabled = bEnabled ' Weird V
                    FNeckBtns(8).Enabled = bEnabled ' Boat neck
                    FNeckBtns(9).Enabled = bEnabled ' Slope & Point V
                    FNeckBtns(10).Enabled = bEnabled ' Flat V
                    FNeckBtns(11).Enabled = bEnabled ' Square V
                    FNeckBtns(12).Enabled = bEnabled ' Shallow U
                    FNeckBtns(13).Enabled = bEnabled ' Medium U
                    FNeckBtns(14).Enabled = bEnabled ' Deep U
                    FNeckBtns(15).Enabled = bEnabled ' Shallow Slope
                    FNeckBtns(24).Enabled = bEnabled ' Shallow V
                    FNeckBtns(25).Enabled = bEnabled ' Deep V
                    FNeckBtns(26).Enabled = bEnabled ' Deep Slope & Point
                    FNeckBtns(27).Enabled = bEnabled ' Deep Slope V
                    FNeckBtns(28).Enabled = bEnabled ' V (Up)
                    FNeckBtns(29).Enabled = bEnabled ' Deep V-up
                    FNeckBtns(30).Enabled = bEnabled ' Deep V-down
                    FNeckBtns(22).Enabled = bEnabled ' Oval
                    FNeckBtns(20).Enabled = bEnabled ' Narrow U
                    FNeckBtns(21).Enabled = bEnabled ' Wide U
                    FNeckBtns(23).Enabled = bEnabled ' Deep Oval
                    FNeckBtns(18).Enabled = bEnabled ' Swoop
                    FNeckBtns(19).Enabled = bEnabled ' Deep Swoop
                    FNeckBtns(34).Enabled = bEnabled ' Round
                    FNeckBtns(35).Enabled = bEnabled ' Deep Round

                    ' This must come after the blanket assignment above. It re-enables a subset
                    ' chosen by yoke seam, overriding bEnabled for those buttons, and may clear
                    ' the neckline. When FYoke is False the buttons stay as bEnabled left them.
                    If udtStyle.FYoke = True Then
                        Call EnableYokeFrontNecklines()
                    End If

                Case "Strapped"
                    ' These six buttons stay on regardless of bEnabled; the rest follow it.
                    FNeckBtns(2).Enabled = True ' Standard
                    FNeckBtns(3).Enabled = True ' Boat neck
                    FNeckBtns(4).Enabled = True ' Square point neck
                    FNeckBtns(6).Enabled = True ' Square point neck
                    FNeckBtns(5).Enabled = True ' Square neck
                    FNeckBtns(17).Enabled = True ' Point V neck
                    FNeckBtns(26).Enabled = bEnabled ' V-neck - holding V-up
                    FNeckBtns(18).Enabled = bEnabled ' V-neck - holding V-down
                    FNeckBtns(9).Enabled = bEnabled ' Slope & Point V
                    FNeckBtns(10).Enabled = bEnabled ' Flat V
                    FNeckBtns(19).Enabled = bEnabled ' Swoop
                    FNeckBtns(22).Enabled = bEnabled ' Oval
                    FNeckBtns(1).Enabled = bEnabled ' V-neck
                    FNeckBtns(16).Enabled = bEnabled ' Bateau neck
                    FNeckBtns(33).Enabled = bEnabled ' Goddess style neck
                    FNeckBtns(7).Enabled = bEnabled ' Weird V
                    FNeckBtns(8).Enabled = bEnabled ' Boat neck
                    FNeckBtns(11).Enabled = bEnabled ' Square V
                    FNeckBtns(12).Enabled = bEnabled ' Shallow U
                    FNeckBtns(13).Enabled = bEnabled ' Medium U
                    FNeckBtns(14).Enabled = bEnabled ' Deep U
                    FNeckBtns(15).Enabled = bEnabled ' Shallow Slope
                    FNeckBtns(24).Enabled = bEnabled ' Shallow V
                    FNeckBtns(25).Enabled = bEnabled ' Deep V
                    FNeckBtns(27).Enabled = bEnabled ' Deep Slope V
                    FNeckBtns(28).Enabled = bEnabled ' Invert Deep U
                    FNeckBtns(29).Enabled = bEnabled ' V (Up)
                    FNeckBtns(30).Enabled = bEnabled ' Deep V-up
                    FNeckBtns(20).Enabled = bEnabled ' Narrow U
                    FNeckBtns(21).Enabled = bEnabled ' Wide U
                    FNeckBtns(23).Enabled = bEnabled ' Deep Oval
                    FNeckBtns(34).Enabled = bEnabled ' Round
                    FNeckBtns(35).Enabled = bEnabled ' Deep Round

                Case "Sundress"
                    ' Indexes 22 and 3 stay on regardless of bEnabled.
                    FNeckBtns(22).Enabled = True ' Oval
                    FNeckBtns(3).Enabled = True ' Boat neck
                    FNeckBtns(1).Enabled = bEnabled ' Sweetheart/V-neck
                    FNeckBtns(2).Enabled = bEnabled ' Standard
                    FNeckBtns(16).Enabled = bEnabled ' Bateau
                    FNeckBtns(4).Enabled = bEnabled ' Square neck with point
                    FNeckBtns(33).Enabled = bEnabled ' Goddess style neck
                    FNeckBtns(17).Enabled = bEnabled ' Point V-neck
                    FNeckBtns(5).Enabled = bEnabled ' Square neck
                    FNeckBtns(6).Enabled = bEnabled ' Square neck with point
                    FNeckBtns(7).Enabled = bEnabled ' Weird V
                    FNeckBtns(8).Enabled = bEnabled ' Boat neck
                    FNeckBtns(9).Enabled = bEnabled ' Slope & Point V
                    FNeckBtns(10).Enabled = bEnabled ' Flat V
                    FNeckBtns(11).Enabled = bEnabled ' Square V
                    FNeckBtns(12).Enabled = bEnabled ' Shallow U
                    FNeckBtns(13).Enabled = bEnabled ' Medium U
                    FNeckBtns(14).Enabled = bEnabled ' Deep U
                    FNeckBtns(15).Enabled = bEnabled ' Shallow Slope
                    FNeckBtns(24).Enabled = bEnabled ' Shallow V
                    FNeckBtns(25).Enabled = bEnabled ' Deep V
                    FNeckBtns(26).Enabled = bEnabled ' Deep Slope & Point
                    FNeckBtns(27).Enabled = bEnabled ' Deep Slope V
                    FNeckBtns(28).Enabled = bEnabled ' V-neck - holding V
                    FNeckBtns(29).Enabled = bEnabled ' V-neck - holding V-up
                    FNeckBtns(30).Enabled = bEnabled ' V-neck - holding V-down
                    FNeckBtns(20).Enabled = bEnabled ' Narrow U
                    FNeckBtns(21).Enabled = bEnabled ' Wide U
                    FNeckBtns(23).Enabled = bEnabled ' Deep U
                    FNeckBtns(18).Enabled = bEnabled ' Swoop
                    FNeckBtns(19).Enabled = bEnabled ' Deep Swoop
                    FNeckBtns(34).Enabled = bEnabled ' Round
                    FNeckBtns(35).Enabled = bEnabled ' Deep Round

                Case "Off Shoulder"
                    ' Indexes 2 and 3 stay on regardless of bEnabled.
                    FNeckBtns(2).Enabled = True ' Round Neck
                    FNeckBtns(3).Enabled = True ' Boat neck
                    FNeckBtns(1).Enabled = bEnabled ' V Neck
                    FNeckBtns(16).Enabled = bEnabled ' Bateau neck
                    FNeckBtns(4).Enabled = bEnabled ' Square point neck
                    FNeckBtns(33).Enabled = bEnabled ' Goddess style neck
                    FNeckBtns(17).Enabled = bEnabled ' Point V neck
                    FNeckBtns(5).Enabled = bEnabled ' Square neck
                    FNeckBtns(6).Enabled = bEnabled ' Square point neck
                    FNeckBtns(7).Enabled = bEnabled ' Weird V
                    FNeckBtns(8).Enabled = bEnabled ' Boat neck
                    FNeckBtns(9).Enabled = bEnabled ' Slope & Point V
                    FNeckBtns(10).Enabled = bEnabled ' Flat V
                    FNeckBtns(11).Enabled = bEnabled ' Square V
                    FNeckBtns(12).Enabled = bEnabled ' Shallow U
                    FNeckBtns(13).Enabled = bEnabled ' Medium U
                    FNeckBtns(14).Enabled = bEnabled ' Deep U
                    FNeckBtns(15).Enabled = bEnabled ' Shallow Slope
                    FNeckBtns(24).Enabled = bEnabled ' Shallow V
                    FNeckBtns(25).Enabled = bEnabled ' Deep V
                    FNeckBtns(26).Enabled = bEnabled ' Deep Slope & Point
                    FNeckBtns(27).Enabled = bEnabled ' Deep Slope V
                    FNeckBtns(28).Enabled = bEnabled ' V (Up)
                    FNeckBtns(29).Enabled = bEnabled ' Deep V-up
                    FNeckBtns(30).Enabled = bEnabled ' Deep V-down
                    FNeckBtns(22).Enabled = bEnabled ' Oval
                    FNeckBtns(20).Enabled = bEnabled ' Narrow U
                    FNeckBtns(21).Enabled = bEnabled ' Wide U
                    FNeckBtns(23).Enabled = bEnabled ' Deep Oval
                    FNeckBtns(18).Enabled = bEnabled ' Swoop
                    FNeckBtns(19).Enabled = bEnabled ' Deep Swoop
                    FNeckBtns(34).Enabled = bEnabled ' Round
                    FNeckBtns(35).Enabled = bEnabled ' Deep Round

                Case Else
                    ' All the others
                    FNeckBtns(1).Enabled = bEnabled ' V Neck
                    FNeckBtns(2).Enabled = bEnabled ' Round Neck
                    FNeckBtns(3).Enabled = bEnabled ' Broken U
                    FNeckBtns(16).Enabled = bEnabled ' Bateau neck
                    FNeckBtns(4).Enabled = bEnabled ' Square neck with point
                    FNeckBtns(33).Enabled = bEnabled ' Goddess style neck
                    FNeckBtns(17).Enabled = bEnabled ' Point V-neck
                    FNeckBtns(5).Enabled = bEnabled ' Square neck
                    FNeckBtns(6).Enabled = bEnabled ' Square neck with point
                    FNeckBtns(7).Enabled = bEnabled ' Weird V
                    FNeckBtns(8).Enabled = bEnabled ' Broken U
                    FNeckBtns(9).Enabled = bEnabled ' Slope & Point V
                    FNeckBtns(10).Enabled = bEnabled ' Flat V
                    FNeckBtns(11).Enabled = bEnabled ' Square V
                    FNeckBtns(12).Enabled = bEnabled ' Shallow U
                    FNeckBtns(13).Enabled = bEnabled ' Medium U
                    FNeckBtns(14).Enabled = bEnabled ' Deep U
                    FNeckBtns(15).Enabled = bEnabled ' Shallow Slope
                    FNeckBtns(24).Enabled = bEnabled ' Shallow V
                    FNeckBtns(25).Enabled = bEnabled ' Deep V
                    FNeckBtns(26).Enabled = bEnabled ' Deep Slope & Point
                    FNeckBtns(27).Enabled = bEnabled ' Deep Slope V
                    FNeckBtns(28).Enabled = bEnabled ' V-neck - holding V-up
                    FNeckBtns(29).Enabled = bEnabled ' V-neck - holding V-down
                    FNeckBtns(30).Enabled = bEnabled ' Deep V-neck - holding up
                    FNeckBtns(22).Enabled = bEnabled ' Deep V-neck - holding down
                    FNeckBtns(20).Enabled = bEnabled ' Narrow U
                    FNeckBtns(21).Enabled = bEnabled ' Wide U
                    FNeckBtns(23).Enabled = bEnabled ' Deep Oval
                    FNeckBtns(18).Enabled = bEnabled ' Swoop
                    FNeckBtns(19).Enabled = bEnabled ' Deep Swoop
                    FNeckBtns(34).Enabled = bEnabled ' Round
                    FNeckBtns(35).Enabled = bEnabled ' Deep Round

            End Select

            ' Clearing runs only when the buttons end up disabled and no saved style is being
            ' loaded. "Belted" has no branch of its own above and takes the Case Else buttons, but
            ' it is still cleared here.
            If bEnabled = False And gbLoadStyle = False Then
                Select Case udtStyleText.UStyle
                    Case "Yoked", "Strapped", "Off Shoulder", "Belted", "Sundress", "Inset Yoke"
                        If gbLoadStyle = False And bEnabled = False Then
                            ' Could clear out custom neckline data, but customer is possibly trying to build a V-neck with a yoke and has clicked on
                            ' this neckline selection button in error
                            If udtStyle.FNeckline <> 1 Then ' V-neck for some shoulder placket styles
                                Call ResetFrontNecklineOption()
                                If udtStyle.UClosure > 8 Then
                                    Call ResetFrontClosureOption()
                                End If
                            End If
                        End If
                End Select
            End If

            ' Runs after every reset above, so it works from the final button states and
            ' selections.
            Call EnableNecklineCombos()

        Catch ex As Exception
            ' Errors are passed to GeneralError with the method name and not rethrown. Any step
            ' after the failing one, including EnableNecklineCombos, is skipped. This also covers
            ' exceptions from EnableYokeFrontNecklines, which has no handler of its own.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables, per yoke seam, only the necklines that fit that seam; buttons not named in a case
    ''' keep their current state. Each valid-choice list matches the buttons enabled in its case, so
    ''' a saved choice outside them is reset. YokeSeam values other than 1 to 5 change nothing.
    ''' </summary>
    Friend Sub EnableYokeFrontNecklines()

        Select Case udtStyle.YokeSeam
            Case 1 ' Inset Yoke
                FNeckBtns(1).Enabled = udtStyle.FYoke ' V
                FNeckBtns(4).Enabled = udtStyle.FYoke ' Square point
                FNeckBtns(33).Enabled = udtStyle.FYoke ' Goddess
                ' The check runs whatever FYoke is. With FYoke False these buttons turn off, and a
                ' choice outside 1, 4 and 33 is still reset.
                Select Case udtStyle.FNeckline
                    Case 1, 4, 33
                        ' This is a valid choice
                    Case Else
                        Call ResetFrontNecklineOption()
                End Select
            Case 3 ' Yoked
                FNeckBtns(1).Enabled = udtStyle.FYoke ' V
                FNeckBtns(28).Enabled = udtStyle.FYoke ' V
                FNeckBtns(2).Enabled = udtStyle.FYoke ' Round
                FNeckBtns(33).Enabled = udtStyle.FYoke ' Goddess
                FNeckBtns(16).Enabled = udtStyle.FYoke ' Bateau
                FNeckBtns(6).Enabled = udtStyle.FYoke ' Square with point
                FNeckBtns(4).Enabled = udtStyle.FYoke ' Square with point
                FNeckBtns(3).Enabled = udtStyle.FYoke ' Boat (Broken U)
                FNeckBtns(5).Enabled = udtStyle.FYoke ' Square
                FNeckBtns(17).Enabled = udtStyle.FYoke ' Point V
                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 4, 5, 6, 16, 17, 28, 33
                        ' This is a valid choice
                    Case Else
                        Call ResetFrontNecklineOption()
                End Select
            Case 2 ' Exaggerated Peak
                FNeckBtns(1).Enabled = udtStyle.FYoke ' V
                FNeckBtns(4).Enabled = udtStyle.FYoke ' Square with point
                FNeckBtns(33).Enabled = udtStyle.FYoke ' Goddess
                FNeckBtns(3).Enabled = udtStyle.FYoke ' Boat (Broken U)
                FNeckBtns(16).Enabled = udtStyle.FYoke ' Bateau
                FNeckBtns(17).Enabled = udtStyle.FYoke ' Point V
                FNeckBtns(28).Enabled = udtStyle.FYoke ' V
                Select Case udtStyle.FNeckline
                    Case 1, 3, 4, 16, 17, 28, 33
                        ' This is a valid choice
                    Case Else
                        Call ResetFrontNecklineOption()
                End Select
            Case 5 ' Exaggerated Bust
                FNeckBtns(5).Enabled = udtStyle.FYoke ' Square
                FNeckBtns(16).Enabled = udtStyle.FYoke ' Bateau
                FNeckBtns(2).Enabled = udtStyle.FYoke ' Round
                FNeckBtns(4).Enabled = udtStyle.FYoke ' Square with point
                FNeckBtns(3).Enabled = udtStyle.FYoke ' Boat (Broken U)
                FNeckBtns(17).Enabled = udtStyle.FYoke ' Point V
                FNeckBtns(28).Enabled = udtStyle.FYoke ' V
                FNeckBtns(6).Enabled = udtStyle.FYoke ' Square with point
                FNeckBtns(1).Enabled = udtStyle.FYoke ' V
                ' Unlike seams 2 and 3, Goddess (33) is neither enabled nor kept here.
                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 4, 5, 6, 16, 17, 28
                        ' This is a valid choice
                    Case Else
                        Call ResetFrontNecklineOption()
                End Select
            ' Clears the neckline without touching any button, so the buttons keep the state the
            ' caller gave them.
            Case 4 ' None
                ' Hide other options
                Call ResetFrontNecklineOption()
        End Select

    End Sub

End Module
