' Sets which back neckline buttons can be used for the current garment style and front neckline,
' and calls ResetBackNecklineOption when the style or front neckline rules out the back neckline
' already chosen. The style name in udtStyleText picks one branch. That branch passes True or
' False to EnableBackNecklines for the whole group and then switches single BNeckBtns entries off
' or on. A later check on udtStyle.FNeckline can disable more buttons on top of that result. Once
' the buttons are set, the back neck depth, neck shape and neckline combos are refreshed in that
' order, and any exception goes to GeneralError.
Partial Module modNecklineNavigation

    ''' <summary>
    ''' A style name that no Case lists matches nothing, so for that style only the front neckline
    ''' check and the refresh calls at the end change the buttons.
    ''' </summary>
    Friend Sub EnableBackNecklinesByStyle()

        Try
            'Enabled = available
            Select Case udtStyleText.UStyle
                ' Front necklines 8, 22, 23, 34 and 35 skip the group call, so the buttons keep
                ' the Enabled state they already had; every other front neckline passes True.
                Case "Classic", "Weskit", "Sleeveless", "Box", "Panel", "Tee Shirt", "Criss Cross", "Scarf Wrap"
                    'Classic
                    'Weskit
                    'Sleeveless
                    'Box
                    'Panel
                    'Tee Shirt
                    'Crisscross Shapes
                    'Scarf Wrap
                    Select Case udtStyle.FNeckline
                        Case 8, 22, 23, 34, 35
                        Case Else
                            Call EnableBackNecklines(True)
                    End Select

                ' This group works like the one above, but front neckline 33 is also left out, and
                ' True is passed only when udtStyle.BYoke is False.
                Case "Slant Seam", "Peplum", "Crop Top", "Capelet", "Swing Cape", "Poncho", "Cropped", "Cape",
                        "Tank", "Swing", "Tent", "Waistband", "Dolman", "Kimono", "Jumper"
                    'Slant Seam (No requirements for Bodice option in Paneled style)
                    'Peplum
                    'Crop Top
                    'Capelet
                    'Swing Cape
                    'Poncho
                    'Cropped
                    'Cape
                    'Tank
                    'Swing
                    'Tent
                    'Waistband
                    'Dolman
                    'Kimono
                    'Jumper
                    Select Case udtStyle.FNeckline
                        Case 8, 22, 23, 33, 34, 35
                        Case Else
                            If udtStyle.BYoke = False Then
                                'Renable Back 11/12/2022
                                Call EnableBackNecklines(True)
                            End If
                    End Select

                    '***************************************
                    BNeckBtns(8).Enabled = False
                    BNeckBtns(9).Enabled = False
                    ' Buttons 8 and 9 are switched off whatever the front neckline or yoke, so a
                    ' back neckline of 8 or 9 that is already selected gets reset instead of
                    ' staying on a disabled button.
                    Select Case udtStyle.BNeckline
                        Case 8, 9
                            Call ResetBackNecklineOption()
                    End Select

                ' This list and the next one pass False for the whole group with no per-button
                ' exception, and they leave udtStyle.BNeckline unchanged.
                Case "Wrap Dress", "Sundress", "Halter", "Empire Sundress", "Camisole", "Empire Peasant",
                        "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Wench Cape", "Chemise"
                    'Enabled = not available
                    '*****************************************
                    'PAGE 14
                    'Wrap Dress
                    'Sundress
                    'Halter
                    'Empire Sundress Camisole SIMPLE
                    'Empire Peasant Dress
                    'Layered Cape
                    'Crossover Wrap
                    'Deco Cape
                    'Pleated Capelet
                    'Petal Capelet
                    'Wench Cape
                    'Chemise Dress Sloping Armsceyes
                    Call EnableBackNecklines(False)

                Case "Evening Cloak", "Corset 1", "Corset 2", "Corset 4", "Corset 6", "Kimono Robe"
                    '************************************************
                    'PAGE 15
                    'Evening Cloak
                    'Corset 1
                    'Corset 2
                    'Corset 4
                    'Corset 6
                    'Kimono Robe
                    Call EnableBackNecklines(False)
                ' Corset 3 and Corset 5 both disable the group, reset the selection and force a
                ' stored back neck depth of 5.
                Case "Corset 3"
                    Call EnableBackNecklines(False)
                    Call ResetBackNecklineOption()
                    'Page 15
                    '*****************************************
                    'Corset 3    
                    udtSetting.BNeckDepth = 5
                    ' The combo shows the stored depth multiplied by udtGlobal.dUnits and rounded
                    ' to udtGlobal.RoundUnits places; with dUnits 2.54 and RoundUnits 1 the text
                    ' reads 12.7.
                    cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Corset 5"
                    'Corset 5      
                    Call EnableBackNecklines(False)
                    Call ResetBackNecklineOption()
                    'Page 15
                    '*****************************************
                    udtSetting.BNeckDepth = 5
                    cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Only buttons 8 and 9 change here, with no group call and no reset, so a selected
                ' back neckline of 8 or 9 stays as it was.
                Case "Twist"
                    'Twist
                    BNeckBtns(8).Enabled = False
                    BNeckBtns(9).Enabled = False
                ' A yoked back passes False and an unyoked one passes True.
                Case "Yoked"
                    'Yoked   
                    Call EnableBackNecklines(Not udtStyle.BYoke)
                Case "Bolero Vest", "Dress Shirt", "Raglan",
                        "Peasant", "Tie Top", "Bustier",
                        "Bib Top", "Strapless", "One Shoulder",
                        "Asian", "Yoked Swing", "Jeans", "Bolero",
                        "Shrug", "Overalls", "Bias Cut Slip",
                        "Warm Up", "Hoodie", "Hooded Wrap",
                        "Motorcycle", "Pinafore Vest"
                    'Bolero Vest        
                    'Dress Shirt
                    'Raglan
                    'Peasant
                    'Tie Top
                    'Bustier
                    'Bib Top
                    'Strapless
                    'One Shoulder
                    'Asian
                    'Yoked Swing
                    'Jeans
                    'Winter Coat -> bolero
                    'Spring Coat -> Shrug
                    'Overalls
                    'Bias Cut Slip
                    'Warm Up
                    'Hoodie
                    'Hooded Wrap
                    'Motorcycle
                    'Pinafore Vest
                    Call EnableBackNecklines(False)

                Case "Victorian"
                    'Victorian    
                    Call EnableBackNecklines(False)
                    ' The back neckline is set straight to 12 rather than through
                    ' ResetBackNecklineOption.
                    udtStyle.BNeckline = 12

                Case "Trench Coat"
                    'Trench Coat  PAGE 24   
                    Call EnableBackNecklines(False)
                ' The group call comes first and buttons 7, 8, 9 and 14 are turned off after it,
                ' so the group call cannot switch them back on; a selection on any of those four
                ' is reset.
                Case "Tie Front", "Casual Shirt", "Casual",
                        "Caftan", "Classic Vest", "Oversized Shirt"
                    'Tie Front    
                    'Casual Shirt 
                    'Casual       
                    'Caftan       
                    'Classic Vest 
                    'Oversized Shirt
                    Call EnableBackNecklines(True)
                    BNeckBtns(14).Enabled = False
                    BNeckBtns(8).Enabled = False
                    BNeckBtns(9).Enabled = False
                    BNeckBtns(7).Enabled = False
                    Select Case udtStyle.BNeckline
                        Case 7, 8, 9, 14
                            Call ResetBackNecklineOption()
                    End Select

                ' These styles follow the same order as above, with buttons 4, 8 and 9 taken out
                ' after the group is enabled, and a selection on one of them is reset.
                Case "Inset Yoke", "Pleated", "Belted"
                    'Inset Yoke   
                    'Pleated      
                    'Belted
                    Call EnableBackNecklines(True)

                    BNeckBtns(4).Enabled = False
                    BNeckBtns(8).Enabled = False
                    BNeckBtns(9).Enabled = False
                    Select Case udtStyle.BNeckline
                        Case 4, 8, 9
                            Call ResetBackNecklineOption()
                    End Select

                ' Of buttons 1 to 9 and 14, only 2 and 6 stay usable here, along with any button
                ' this branch does not switch off.
                Case "Strapped"
                    '*************************************************
                    'Strapped    
                    Call EnableBackNecklines(True)
                    BNeckBtns(1).Enabled = False
                    BNeckBtns(3).Enabled = False
                    BNeckBtns(5).Enabled = False
                    BNeckBtns(4).Enabled = False
                    BNeckBtns(14).Enabled = False
                    BNeckBtns(7).Enabled = False
                    BNeckBtns(8).Enabled = False
                    BNeckBtns(9).Enabled = False
                    ' While a style is being loaded (gbLoadStyle True) the stored back neckline is
                    ' kept; otherwise any value but 2 or 6 is reset, so 5 is reset and 6 is kept.
                    If Not gbLoadStyle Then
                        'we dont want to remove autofit back info being removed
                        If udtStyle.BNeckline <> 2 And udtStyle.BNeckline <> 6 Then
                            Call ResetBackNecklineOption()
                        End If
                    End If

                ' This branch works the other way round from Strapped: the group is disabled and
                ' only buttons 2 and 3 are turned back on, so the selection is kept only when it
                ' is 2 or 3.
                Case "Off Shoulder"
                    'Off Shoulder
                    Call EnableBackNecklines(False)
                    BNeckBtns(3).Enabled = True
                    BNeckBtns(2).Enabled = True
                    '*************************************************
                    Select Case udtStyle.BNeckline
                        Case 2, 3
                        Case Else
                            Call ResetBackNecklineOption()
                    End Select

            End Select

            'PAGE 3 map drawing
            'PAGE 6 standard necklines
            'PAGE 7 scoop necklines

            Select Case udtStyle.FNeckline
                ' This check runs after every style branch and can turn off buttons that a style
                ' just enabled. These front necklines disable back buttons 1 to 7 and 14 and
                ' always reset the back neckline, so a Strapped style with front neckline 4 also
                ' loses back 2 and 6.
                Case 4, 12, 14, 17, 19, 20, 21, 34, 35
                    BNeckBtns(1).Enabled = False
                    BNeckBtns(2).Enabled = False
                    BNeckBtns(3).Enabled = False
                    BNeckBtns(5).Enabled = False
                    BNeckBtns(6).Enabled = False
                    BNeckBtns(4).Enabled = False
                    BNeckBtns(14).Enabled = False
                    BNeckBtns(7).Enabled = False
                    Call ResetBackNecklineOption()
                ' These front necklines disable the same eight buttons, but the current back
                ' neckline is not reset.
                Case 7, 15, 22, 23, 33
                    BNeckBtns(1).Enabled = False
                    BNeckBtns(2).Enabled = False
                    BNeckBtns(3).Enabled = False
                    BNeckBtns(5).Enabled = False
                    BNeckBtns(6).Enabled = False
                    BNeckBtns(4).Enabled = False
                    BNeckBtns(14).Enabled = False
                    BNeckBtns(7).Enabled = False
            End Select
            ' The depth, neck shape and combo refreshes run last, once the button states and any
            ' reset are settled.
            Call ChangeBackNeckDepth()
            Call AllFormSettings.EnableNeckShape()

            Call EnableNecklineCombos()
        Catch ex As Exception
            ' An exception skips the remaining steps and is reported with this method's name,
            ' taken through reflection.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

End Module
