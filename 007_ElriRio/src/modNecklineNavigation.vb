' Keeps a garment's neckline, collar and closure choices consistent on the form. It reads the
' shared numeric style codes in udtStyle, their display strings in udtStyleText and the
' measurements in udtSetting. It switches the DevExpress option buttons and combos on or off, and
' resets any choice the new combination no longer permits. SetFrontNeckStyles, SetBackNeckStyles
' and SetCollarStyles apply a changed selection; each raises its own gbSet* flag while it runs,
' and the setters skip a neighbour's Enable*ByStyle pass while that neighbour's flag is up, so
' they do not re-enter each other. The Enable*ByStyle procedures first set a whole button group
' through EnableFrontNecklines, EnableBackNecklines or EnableCollarStyles and then switch single
' buttons, so the group call has to come first. EnableNecklineCombos usually runs last to settle
' which neck measurement combos are editable, and while gbLoadStyle is True several of the
' automatic pairings and resets are skipped.
Imports DevExpress.XtraEditors

Module modNecklineNavigation
    ''' <summary>
    ''' Applies the consequences of the current front neckline code. It pairs or unpairs the back
    ''' neckline, drops front closures tied to a different front neckline and refreshes the
    ''' dependent option groups. It then writes the panel, back neck, closure and collar values that
    ''' certain front necklines require, and finally recalculates collar width, front depth, neck
    ''' shape and the neckline combos.
    ''' </summary>
    Friend Sub SetFrontNeckStyles()
        Try
            ' Stays True until the last step of the Try block, so other procedures can read
            ' gbSetFrontNeck to tell that a front-neck update is under way.
            gbSetFrontNeck = True

            ' Pairing step: while gbLoadStyle is False, front code 31 forces back code 17. The
            ' next block makes the reverse test, so together they keep back 17 only while front 31
            ' is chosen. Pairing first means a front of 31 is never caught by that reset.
            If gbLoadStyle = False Then
                If udtStyle.FNeckline = 31 Then
                    udtStyle.BNeckline = 17
                End If
            End If
            ' Example: the front changes from 31 to 2 while the back is still 17, so the back
            ' neckline is reset.
            If gbLoadStyle = False Then
                If udtStyle.BNeckline = 17 And udtStyle.FNeckline <> 31 Then
                    ResetBackNecklineOption()
                End If
            End If

            ' Same pairing for front 22 and back 16 as for 31 and 17 above, with the reverse test
            ' in the next block.
            If gbLoadStyle = False Then
                If udtStyle.FNeckline = 22 Then
                    udtStyle.BNeckline = 16
                End If
            End If
            If gbLoadStyle = False Then
                If udtStyle.BNeckline = 16 And udtStyle.FNeckline <> 22 Then
                    ResetBackNecklineOption()
                End If
            End If

            ' Back codes 4, 10, 11, 13 and 16 are reset on every front change, including a 16 just
            ' paired above. The front-driven Select further down sets them again when the front
            ' still needs them: 4 for fronts 17 and 4, 10 for 7, 11 for 15, 16 for 22 and 13 for
            ' 23. Codes 12, 14 and 15 have empty branches and are kept.
            Select Case udtStyle.BNeckline
                Case 4, 10, 11, 13, 16
                    ResetBackNecklineOption()
                Case 12
                Case 14
                Case 15
            End Select

            ' Upper closures 12, 11, 10 and 13 belong to front necklines 13, 30, 29 and 14, the
            ' same pairs the front-driven Select below sets, and a closure whose front has gone is
            ' reset. Example: UClosure 10 with FNeckline 2 is reset; with FNeckline 29 it stays.
            Select Case udtStyle.UClosure
                Case 12
                    If udtStyle.FNeckline <> 13 Then ResetFrontClosureOption()
                Case 11
                    If udtStyle.FNeckline <> 30 Then ResetFrontClosureOption()
                Case 10
                    If udtStyle.FNeckline <> 29 Then ResetFrontClosureOption()
                Case 13
                    If udtStyle.FNeckline <> 14 Then ResetFrontClosureOption()
            End Select

            ' The collar is reset on every front change before the collar buttons are recomputed,
            ' so the collar codes the Select below forces (26 or 27) are applied to a freshly
            ' reset collar.
            ResetCollarOption()
            ' Each dependent option group is refreshed only when its own setter flag is down. For
            ' example, while gbSetBackNeck is True the back neckline pass is skipped, so a
            ' back-neck update that is already running is not re-entered from here.
            If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()
            If gbSetBackClosure = False Then EnableBackClosuresByStyle()
            If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
            If gbSetFrontDarts = False Then EnableFrontDartsByStyle()
            If gbSetBackDarts = False Then EnableBackDartsByStyle()
            If gbSetCollars = False Then EnableCollarStylesByNeckline()
            If gbSetHemShape = False Then EnableHemShapeByStyle()
            If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()

            'PANEL
            Select Case udtStyle.PanelStyle
                ' Panel style 1 is replaced by 0 with text "None" and all three panel buttons are
                ' disabled. The Checked line runs after the assignment, so it indexes button 0.
                Case 1
                    PanelStyleBtns(0).Enabled = False
                    PanelStyleBtns(1).Enabled = False
                    PanelStyleBtns(2).Enabled = False
                    udtStyle.PanelStyle = 0
                    udtStyleText.PanelStyle = "None"
                    PanelStyleBtns(udtStyle.PanelStyle).Checked = True
                ' Panel style 2 gets the same treatment only when InsetPanel is 1; other panel
                ' styles and inset values are left as they are.
                Case 2
                    If udtStyle.InsetPanel = 1 Then
                        PanelStyleBtns(0).Enabled = False
                        PanelStyleBtns(1).Enabled = False
                        PanelStyleBtns(2).Enabled = False
                        udtStyle.PanelStyle = 0
                        udtStyleText.PanelStyle = "None"
                        PanelStyleBtns(udtStyle.PanelStyle).Checked = True
                    End If
            End Select
            ' Second pass that writes the values a front neckline requires, keeping each numeric
            ' code and its udtStyleText string in step. It runs after the resets above, so these
            ' are the values that remain.
            Select Case udtStyle.FNeckline
                Case 31
                    ' Unlike the pairing at the top, this also sets the display text, so front 31
                    ' leaves back 17 with text "Crew".
                    udtStyle.BNeckline = 17
                    udtStyleText.BNeckline = "Crew"
                Case 29
                    ' Upper and lower closure are set together to the same code and text, here and
                    ' for fronts 30, 13 and 14.
                    udtStyle.UClosure = 10
                    udtStyle.LClosure = 10
                    udtStyleText.UClosure = "Vee Front"
                    udtStyleText.LClosure = "Vee Front"
                    ' The front hem depth combo is enabled only in this branch of the procedure.
                    cmbFHemDepth.Enabled = True
                Case 30
                    udtStyle.UClosure = 11
                    udtStyle.LClosure = 11
                    udtStyleText.UClosure = "Diagonal"
                    udtStyleText.LClosure = "Diagonal"
                Case 17
                    udtStyle.BNeckline = 4
                Case 4
                    udtStyle.BNeckline = 4
                Case 15
                    udtStyle.BNeckline = 11
                Case 7
                    udtStyle.BNeckline = 10
                Case 11 'NOTCHED
                    ' Collar 28 is kept as it is. Any other collar becomes 26, and its button is
                    ' checked by indexing CollarBtns with the new code.
                    If udtStyle.CollarStyle <> 28 Then  'SHIRT
                        udtStyle.CollarStyle = 26
                        udtStyleText.CollarStyle = "Notched"
                        CollarBtns(udtStyle.CollarStyle).Checked = True
                    End If  'SHIRT
                Case 12 'SHAWL
                    ' Front 12 sets collar 27 and its text. SetCollarStyles resets a front 12
                    ' whose collar is not 27, so the two procedures must agree on this pair.
                    udtStyle.CollarStyle = 27
                    udtStyleText.CollarStyle = "Shawl"
                Case 34, 35 'ROUNDEDGE, EXTENDEDCOLLAR
                    ' Only the collar width combo is opened for these two front codes; no collar
                    ' code is forced.
                    cmbCollar.Enabled = True
                Case 13 'SURPLICE
                    udtStyle.UClosure = 12
                    udtStyleText.UClosure = "Surplice"
                    udtStyle.LClosure = 12
                    udtStyleText.LClosure = "Surplice"
                Case 14 'BAND
                    udtStyle.UClosure = 13
                    udtStyleText.UClosure = "Band"
                    udtStyle.LClosure = 13
                    udtStyleText.LClosure = "Band"
                Case 22
                    udtStyle.BNeckline = 16
                    ' Back depth is recalculated right after forcing back 16, so the depth matches
                    ' the paired back neckline.
                    ChangeBackNeckDepth()
                Case 23
                    udtStyle.BNeckline = 13
            End Select

            ' Dependent measurements and combos are recalculated only after every code above is
            ' final, so they read the finished combination; the flag is lowered last.
            ChangeCollarWidth()
            ChangeFrontNeckDepth()
            EnableNeckShape()
            EnableNecklineCombos()
            gbSetFrontNeck = False

        Catch ex As Exception
            ' GetCurrentMethod().Name yields this procedure's name, which GeneralError receives
            ' together with the exception; the same pattern closes each handler in this module.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the current back neckline code. It refreshes back closures and back darts unless
    ''' their setters are running, then narrows the closures for some back codes and turns back
    ''' darts off for 16. It also decides whether a back yoke is allowed, then recalculates back
    ''' depth and the neckline combos.
    ''' </summary>
    Friend Sub SetBackNeckStyles()
        Try

            ' Raised for the whole procedure; SetFrontNeckStyles checks this flag before it runs
            ' EnableBackNecklinesByStyle.
            gbSetBackNeck = True

            ' Back closure and back dart groups are refreshed first, each only when its own setter
            ' is not running, so the back-neck restrictions below are applied on top of them.
            If gbSetBackClosure = False Then EnableBackClosuresByStyle()

            If gbSetBackDarts = False Then EnableBackDartsByStyle()

            ' For back codes 1, 4 and 17 the back closures are refreshed again, regardless of
            ' gbSetBackClosure.
            Select Case udtStyle.BNeckline
                Case 1, 4, 17
                    EnableBackClosuresByStyle()
                ' The closure group is enabled first and two buttons are then disabled. If the
                ' current BClosure is one of them (2 or 4) it is reset, so the selection does not
                ' rest on a disabled button. Example: back 3 with BClosure 4 resets the closure.
                Case 2, 3, 5, 6, 7, 14
                    EnableBackClosuresByStyle()
                    BClosureBtns(4).Enabled = False 'ZIPPER
                    BClosureBtns(2).Enabled = False 'OPENCLOSURE
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()
                    End Select
                ' Back 16 switches the back darts off through EnableBackDarts.
                Case 16
                    EnableBackDarts(False)
            End Select

            ' A back yoke is ruled out for back codes 7 and 14, in the checkbox and in
            ' udtStyle.BYoke together; every other back code lets EnableYokesByStyle decide.
            ' EnableNecklinesForYokes keeps the reverse rule, blocking 7 and 14 when a back yoke
            ' is on.
            Select Case udtStyle.BNeckline
                Case 7, 14
                    chkBYoke.Enabled = False
                    chkBYoke.Checked = False
                    udtStyle.BYoke = False
                Case Else
                    EnableYokesByStyle()
            End Select

            ' Back depth and the combos are refreshed after all code changes, then the flag is
            ' lowered.
            ChangeBackNeckDepth()
            EnableNecklineCombos()
            gbSetBackNeck = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Decides which front neckline buttons the upper style text (udtStyleText.UStyle) allows. Most
    ''' branches call EnableFrontNecklines for the whole group, then disable or re-enable single
    ''' buttons. They reset the current front neckline when it sits on a button just disabled.
    ''' Afterwards every style gets its neck point mode, front depth and combos refreshed.
    ''' </summary>
    Friend Sub EnableFrontNecklinesByStyle()
        Try

            ' Neck widths above 2 are replaced by the default before display; 2 itself is kept.
            ' The text is the stored value times udtGlobal.dUnits, rounded to udtGlobal.RoundUnits
            ' digits. With dUnits 1 and RoundUnits 1, a width of 1.25 shows as 1.2, because
            ' Math.Round rounds halves to even.
            If udtSetting.NeckWidth > 2 Then udtSetting.NeckWidth = udtDefault.NeckWidth
            cmbNeckWidth.Text = Math.Round((udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

            ' Styles not named below leave the front buttons unchanged here; the neck point, depth
            ' and combo steps at the end still run for every style.
            Select Case udtStyleText.UStyle
                Case "Classic"
                    ' Front dart codes 6, 7 and 12, or a front yoke, leave the buttons as they
                    ' are; EnableFrontNecklines would force them off for those dart codes anyway.
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12 'WAIST, EMPIRE, NONE
                        Case Else
                            If udtStyle.FYoke = False Then
                                EnableFrontNecklines(True)
                            End If
                    End Select
                Case "Sleeveless"
                    ' Single buttons are always disabled after the group call, which would
                    ' otherwise switch them back on. A current front neckline on a button just
                    ' disabled is reset, as in the branches that follow.
                    If udtStyle.FYoke = False Then EnableFrontNecklines(True)
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(23).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 22, 23
                            ResetFrontNecklineOption()
                    End Select
                Case "Tee Shirt", "Sweatshirt"
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12 'WAIST, EMPIRE, NONE
                        Case Else
                            If udtStyle.FYoke = False Then EnableFrontNecklines(True)
                    End Select
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(23).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 7, 15, 22, 23
                            ResetFrontNecklineOption()
                    End Select
                ' Twist turns all front neckline buttons off and resets both front and back
                ' necklines. It fixes front depth at 6 and neck width at 1, and updates the combo
                ' texts with the same unit conversion as above.
                Case "Twist"
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                    ResetBackNecklineOption()
                    udtSetting.FNeckDepth = 6
                    cmbFNeckDepth.Text = Math.Round((udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.NeckWidth = 1
                    cmbNeckWidth.Text = Math.Round((udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                ' Scarf Wrap disables the whole group and then the listed buttons one by one; the
                ' reset list holds every code disabled here except 33.
                Case "Scarf Wrap"
                    EnableFrontNecklines(False)
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(33).Enabled = False
                    FNeckBtns(9).Enabled = False
                    FNeckBtns(10).Enabled = False
                    FNeckBtns(18).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(34).Enabled = False 'ROUNDEDGE
                    FNeckBtns(35).Enabled = False 'EXTENDEDCOLLAR
                    Select Case udtStyle.FNeckline
                        Case 8, 9, 10, 12, 13, 14, 18, 20, 29, 30, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                Case "Deco", "Yoga Top", "Mock Wrap"
                    EnableFrontNecklines(False)
                ' Puzzle allows only fronts 1, 4 and 31. These three are re-enabled after the
                ' group is disabled, and any other front code is reset.
                Case "Puzzle"
                    EnableFrontNecklines(False) 'BACK ONLY
                    FNeckBtns(1).Enabled = True 'CREWNECK
                    FNeckBtns(31).Enabled = True 'Dolman
                    FNeckBtns(4).Enabled = True 'Raglan
                    Select Case udtStyle.FNeckline
                        Case 1, 4, 31
                        Case Else
                            ResetFrontNecklineOption()
                    End Select
                Case "Infinity", "Bandeau", "Warm Up", "Wrap Dress"
                    EnableFrontNecklines(False) 'BACK ONLY
                Case "Ballerina", "One Shoulder", "Criss Cross", "Shoulder Cut Out", "Shoulder Drape"
                    EnableFrontNecklines(False) 'BACK ONLY
                ' Peplum enables the group unless a front yoke is present, then removes three
                ' buttons and resets a front on any of them.
                Case "Peplum"
                    If udtStyle.FYoke = False Then
                        EnableFrontNecklines(True)
                    End If
                    FNeckBtns(14).Enabled = False 'TANK
                    FNeckBtns(8).Enabled = False 'STRAPLESS
                    FNeckBtns(20).Enabled = False 'KIMONO
                    Select Case udtStyle.FNeckline
                        Case 8, 14, 20
                            ResetFrontNecklineOption()
                    End Select
                ' Tank follows the Classic rule for darts and yoke, then removes six buttons; the
                ' reset list holds the same six codes.
                Case "Tank"
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12 'WAIST, EMPIRE, NONE
                        Case Else
                            If udtStyle.FYoke = False Then
                                EnableFrontNecklines(True)
                            End If
                    End Select
                    FNeckBtns(20).Enabled = False 'KIMONO
                    FNeckBtns(33).Enabled = False 'DOLMAN
                    FNeckBtns(23).Enabled = False 'CUTAWAYS
                    FNeckBtns(22).Enabled = False 'SLEEVELESS
                    FNeckBtns(24).Enabled = False 'CAP
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 20, 22, 23, 24, 25, 33 'KIMONO, SLEEVELESS, CUTAWAYS, CAP,
                            ResetFrontNecklineOption()
                    End Select
                ' Ribbing Inset enables the group without checking FYoke, then removes eleven
                ' buttons; the reset list holds the same eleven codes.
                Case "Ribbing Inset"
                    EnableFrontNecklines(True)
                    FNeckBtns(12).Enabled = False 'BandConvert
                    FNeckBtns(14).Enabled = False 'BAND
                    FNeckBtns(8).Enabled = False 'STRAPLESS
                    FNeckBtns(20).Enabled = False 'KIMONO
                    FNeckBtns(23).Enabled = False 'Cutaways
                    FNeckBtns(22).Enabled = False 'SLEEVELESS
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(30).Enabled = False 'DIAGONAL
                    FNeckBtns(29).Enabled = False 'VEEFRONT
                    FNeckBtns(13).Enabled = False 'SURPLICE
                    Select Case udtStyle.FNeckline
                        Case 8, 12, 13, 14, 20, 22, 23, 24, 25, 29, 30
                            ResetFrontNecklineOption()
                    End Select
                ' With no front yoke, only fronts 3 and 22 are offered and any other code is
                ' reset; with a front yoke every front button stays disabled.
                Case "Sundress"
                    EnableFrontNecklines(False)
                    If udtStyle.FYoke = False Then
                        FNeckBtns(3).Enabled = True
                        FNeckBtns(22).Enabled = True
                        Select Case udtStyle.FNeckline
                            Case 3, 22
                            Case Else
                                ResetFrontNecklineOption()
                        End Select
                    End If
                ' Halter enables the group and removes the listed buttons; the reset list holds
                ' the same codes.
                Case "Halter"
                    EnableFrontNecklines(True)
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(35).Enabled = False 'EXTENDEDCOLLAR
                    FNeckBtns(34).Enabled = False 'ROUNDEDGE
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(14).Enabled = False 'BAND
                    FNeckBtns(15).Enabled = False 'HALTER
                    FNeckBtns(24).Enabled = False 'CAP
                    FNeckBtns(22).Enabled = False 'SLEEVELESS
                    FNeckBtns(20).Enabled = False 'KIMONO
                    FNeckBtns(23).Enabled = False 'CUTAWAYS
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 7, 8, 12, 14, 15, 20, 22, 23, 24, 25, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                ' Dolman and Kimono enable the group unless a front yoke is present, and remove
                ' six buttons whose codes form the reset list.
                Case "Dolman", "Kimono"
                    If udtStyle.FYoke = False Then
                        EnableFrontNecklines(True)
                    End If
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(22).Enabled = False
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(23).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 20, 22, 23, 24, 25
                            ResetFrontNecklineOption()
                    End Select
                ' Raglan removes twenty buttons after the group call, and the reset list holds
                ' exactly those twenty codes.
                Case "Raglan"
                    If udtStyle.FYoke = False Then
                        EnableFrontNecklines(True)
                    End If
                    FNeckBtns(28).Enabled = False 'SLEEVESEAM
                    FNeckBtns(4).Enabled = False 'Raglan
                    FNeckBtns(17).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(7).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(20).Enabled = False 'KIMONO
                    FNeckBtns(22).Enabled = False 'SLEEVELESS
                    FNeckBtns(23).Enabled = False 'CUTAWAYS
                    FNeckBtns(19).Enabled = False
                    FNeckBtns(24).Enabled = False
                    FNeckBtns(25).Enabled = False
                    FNeckBtns(26).Enabled = False
                    FNeckBtns(27).Enabled = False
                    FNeckBtns(30).Enabled = False 'DIAGONAL
                    FNeckBtns(34).Enabled = False 'ROUNDEDGE
                    FNeckBtns(35).Enabled = False 'EXTENDEDCOLLAR
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 12, 13, 14, 15, 17, 19, 20, 22, 23, 24, 25, 26, 27, 28,
                             30, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                ' Strapped re-enables six buttons but resets the front neckline unconditionally,
                ' so even a code among those six is reset.
                Case "Strapped" 'BACK ONLY
                    EnableFrontNecklines(False)
                    FNeckBtns(2).Enabled = True
                    FNeckBtns(3).Enabled = True
                    FNeckBtns(4).Enabled = True
                    FNeckBtns(6).Enabled = True
                    FNeckBtns(5).Enabled = True
                    FNeckBtns(17).Enabled = True
                    ResetFrontNecklineOption()
                ' Off Shoulder disables the group, refreshes the neck shape and resets the front
                ' neckline.
                Case "Off Shoulder" 'BACK ONLY
                    EnableFrontNecklines(False)
                    EnableNeckShape()
                    ResetFrontNecklineOption()
            End Select

            ' The listed styles switch the neck point off through ResetNeckPoint(False), and all
            ' other styles switch it on. The list includes Shrug, which has no branch above.
            Select Case udtStyleText.UStyle
                Case "Strapped", "Off Shoulder", "Sundress", "Halter", "Dolman", "Raglan", "Kimono", "Ballerina", "Yoga Top", "Bandeau", "Shoulder Cut Out", "Shoulder Drape", "Warm Up", "Shrug"
                    ResetNeckPoint(False)
                Case Else
                    ResetNeckPoint(True)
            End Select
            ' Front depth and the combos are recalculated after the buttons and the neck point are
            ' settled.
            ChangeFrontNeckDepth()
            EnableNecklineCombos()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the back neckline buttons. It works first from the style text, then narrows the
    ''' result by front neckline, then refreshes the neck shape.
    ''' </summary>
    Friend Sub EnableBackNecklinesByStyle()
        Dim bEnabled As Boolean = False
        Try

            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Ribbing Inset", "Side Placket", "Criss Cross", "Puzzle", "Deco", "Peplum", "Tank", "Dolman", "Kimono"
                    ' For these styles, fronts 8, 22, 23 and 34 leave the back buttons as they
                    ' were, and 35 only refreshes the neck shape. Any other front enables the back
                    ' group unless a back yoke is present. The front-driven Select below can still
                    ' disable them.
                    Select Case udtStyle.FNeckline
                        Case 8, 22, 23, 34 'STRAPLESS, SLEEVELESS, CUTAWAYS, BACKSCOOPLINE
                        Case 35
                            EnableNeckShape()
                        Case Else
                            If udtStyle.BYoke = False Then
                                EnableBackNecklines(True)
                            End If
                    End Select
                Case "Bandeau", "Ballerina", "Sundress", "One Shoulder", "Halter", "Shoulder Cut Out", "Shoulder Drape", "Scarf Wrap"
                    EnableBackNecklines(False)
                ' cmbBNeckDepth is enabled after EnableBackNecklines returns. That call ends in
                ' EnableNecklineCombos, which disables this combo for Infinity and Warm Up, so the
                ' order decides the result.
                Case "Infinity", "Yoga Top", "Raglan", "Warm Up"
                    EnableBackNecklines(False)    'Crew ONLY
                    cmbBNeckDepth.Enabled = True
                ' Strapped enables the group, then removes five buttons. The current back is reset
                ' for those five codes and also for 4, whose button stays enabled, while 2 and 6
                ' are kept.
                Case "Strapped"
                    EnableBackNecklines(True)
                    BNeckBtns(1).Enabled = False 'V-Neck
                    BNeckBtns(5).Enabled = False 'Cut-Out
                    BNeckBtns(7).Enabled = False 'BatWing
                    BNeckBtns(14).Enabled = False 'Shoulder Cut
                    BNeckBtns(3).Enabled = False 'Scoop
                    Select Case udtStyle.BNeckline
                        Case 1, 3, 4, 5, 7, 14
                            ResetBackNecklineOption()
                        Case 2
                        Case 6
                    End Select
                Case "Off Shoulder"
                    EnableBackNecklines(False)
                    EnableNeckShape()
                    ResetBackNecklineOption()
            End Select
            ' Runs for every style after the branch above, so these front codes win: all eight
            ' back buttons go off and the back neckline is reset. Example: Classic with front 14
            ' enables the back group above, then loses it here. Fronts 4 and 17 also lock the back
            ' depth combo.
            Select Case udtStyle.FNeckline
                Case 4, 12, 14, 17, 19, 20, 33, 34, 35 'RAGLAN, BANDCONVERT, BAND, PEASANT, YOGATOP, KIMONO, SLEEVESEAM, ROUNDEDGE, EXTENDEDCOLLAR
                    BNeckBtns(1).Enabled = False 'V-Neck
                    BNeckBtns(2).Enabled = False 'KEYHOLE
                    BNeckBtns(3).Enabled = False 'Scoop
                    BNeckBtns(5).Enabled = False 'Cut-Out
                    BNeckBtns(6).Enabled = False 'One Shoulder
                    BNeckBtns(4).Enabled = False 'Notch
                    BNeckBtns(14).Enabled = False 'Shoulder Cut
                    BNeckBtns(7).Enabled = False 'BatWing
                    ResetBackNecklineOption()
                    Select Case udtStyle.FNeckline
                        Case 4, 17
                            cmbBNeckDepth.Enabled = False
                    End Select
                ' These fronts disable the same eight buttons but keep the current back neckline.
                Case 7, 15, 22, 23, 31 'TEESHIRT, HALTERPULL, SLEEVELESS, CUTAWAYS, WARMUP
                    BNeckBtns(1).Enabled = False 'V-Neck
                    BNeckBtns(2).Enabled = False 'Keyhole
                    BNeckBtns(3).Enabled = False 'Scoop
                    BNeckBtns(5).Enabled = False 'Cut-Out
                    BNeckBtns(6).Enabled = False 'One Shoulder
                    BNeckBtns(4).Enabled = False 'Notch
                    BNeckBtns(14).Enabled = False 'Shoulder Cut
                    BNeckBtns(7).Enabled = False 'BatWing
            End Select
            ' The neck shape is refreshed last, after both Selects have set the back buttons.
            EnableNeckShape()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the listed front neckline buttons to a single Enabled state, after refreshing the
    ''' shoulder placket options. When disabling outside gbLoadStyle, it also resets the front
    ''' neckline and some front closures. It finishes by resynchronising the neckline combos.
    ''' </summary>
    Friend Sub EnableFrontNecklines(bEnabled As Boolean)
        Try

            EnableShoulderPlacketByStyle()
            ' bEnabled is passed by value, so forcing it to False here affects only this call.
            ' With front dart codes 6, 7 or 12 every listed button is disabled even when the
            ' caller asked for True, and the reset step below then runs.
            Select Case udtStyle.FDarts
                Case 6, 7, 12 'WAIST, EMPIRE, NONE
                    bEnabled = False
            End Select

            ' Only the indices listed are touched; for example 21, 32 and 33 keep whatever state
            ' earlier code gave them.
            FNeckBtns(1).Enabled = bEnabled 'CREWNECK
            FNeckBtns(31).Enabled = bEnabled 'Dolman
            FNeckBtns(2).Enabled = bEnabled 'VNECK
            FNeckBtns(3).Enabled = bEnabled 'SCOOP
            FNeckBtns(16).Enabled = bEnabled 'CHOKER
            FNeckBtns(4).Enabled = bEnabled 'Raglan
            FNeckBtns(17).Enabled = bEnabled 'SLEEVESEAM
            FNeckBtns(5).Enabled = bEnabled
            FNeckBtns(6).Enabled = bEnabled
            FNeckBtns(7).Enabled = bEnabled 'TEESHIRT
            FNeckBtns(8).Enabled = bEnabled 'STRAPLESS
            FNeckBtns(9).Enabled = bEnabled 'WARMUP
            FNeckBtns(10).Enabled = bEnabled 'WRAPDRESS
            FNeckBtns(11).Enabled = bEnabled 'HOODIE
            FNeckBtns(12).Enabled = bEnabled 'BandConvert
            FNeckBtns(13).Enabled = bEnabled 'SURPLICE
            FNeckBtns(14).Enabled = bEnabled 'BAND
            FNeckBtns(15).Enabled = bEnabled 'HALTERPULL
            FNeckBtns(24).Enabled = bEnabled 'CAP
            FNeckBtns(25).Enabled = bEnabled 'INSETSLEEVE
            FNeckBtns(26).Enabled = bEnabled 'PUFFSLEEVE
            FNeckBtns(27).Enabled = bEnabled 'BELLSLEEVE
            FNeckBtns(28).Enabled = bEnabled 'SLEEVESEAM
            FNeckBtns(29).Enabled = bEnabled 'VEEFRONT
            FNeckBtns(30).Enabled = bEnabled 'DIAGONAL
            FNeckBtns(22).Enabled = bEnabled 'SLEEVELESS
            FNeckBtns(20).Enabled = bEnabled 'KIMONO
            FNeckBtns(23).Enabled = bEnabled 'CUTAWAYS
            FNeckBtns(18).Enabled = bEnabled 'PAJAMA
            FNeckBtns(19).Enabled = bEnabled 'PEASANT
            FNeckBtns(34).Enabled = bEnabled 'ROUNDEDGE
            FNeckBtns(35).Enabled = bEnabled 'EXTENDEDCOLLAR
            ' When the group is disabled outside gbLoadStyle, any front neckline other than 1 is
            ' reset, along with an upper closure above 8, which includes the codes 10 to 13 that
            ' SetFrontNeckStyles ties to particular fronts. Every caller that passes False
            ' therefore resets the front before its own checks. Example: FNeckline 29 with
            ' UClosure 10 loses both.
            If bEnabled = False And
                    gbLoadStyle = False Then
                If gbLoadStyle = False And bEnabled = False Then 'ONLY RESET CUT LINES IF NEW NECK DOES NOT ALLOW IT
                    If udtStyle.FNeckline <> 1 Then
                        ResetFrontNecklineOption()
                        If udtStyle.UClosure > 8 Then
                            ResetFrontClosureOption()
                        End If
                    End If
                End If
            End If
            ' The combos are resynchronised on every call, whatever bEnabled is.
            EnableNecklineCombos()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the eight back neckline buttons to one state; other back indices, such as 16 and 17,
    ''' are not touched. Disabling resets the back neckline only for the Strapped style outside
    ''' gbLoadStyle, and only when the front is not one of the listed codes. For any other style the
    ''' current back code stays even with its button off.
    ''' </summary>
    Friend Sub EnableBackNecklines(bEnabled As Boolean)
        Try

            BNeckBtns(1).Enabled = bEnabled 'V-Neck
            BNeckBtns(2).Enabled = bEnabled 'Keyhole
            BNeckBtns(3).Enabled = bEnabled 'Scoop
            BNeckBtns(5).Enabled = bEnabled 'Cut-Out
            BNeckBtns(6).Enabled = bEnabled 'One Shoulder
            BNeckBtns(4).Enabled = bEnabled 'Deep V
            BNeckBtns(14).Enabled = bEnabled 'Shoulder Cut
            BNeckBtns(7).Enabled = bEnabled 'BatWing
            If bEnabled = False And
                    gbLoadStyle = False Then
                Select Case udtStyleText.UStyle
                    Case "Strapped" 'NOT CUSTOM SHIRT AS THERE ARE MANY COLLARLESS NECK CHOICES AVAILABLE
                        Select Case udtStyle.FNeckline
                            Case 2, 3, 7, 15, 22, 23
                            Case Else
                                ResetBackNecklineOption()
                        End Select
                End Select
            End If

            ' The combos follow every change to the back buttons, so front and back depth stay
            ' consistent with the buttons shown.
            EnableNecklineCombos()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the current collar code. It refreshes closures unless their setters run, turns every
    ''' collar detail control off, and recalculates width and band. Then, per front neckline and per
    ''' collar code, it re-enables the needed details and trims front and back closures. It finishes
    ''' with pleats for some garment types and with the back neckline and back closure limits that
    ''' any collar imposes.
    ''' </summary>
    Friend Sub SetCollarStyles()
        Dim bEnabled As Boolean = False
        Try
            ' gbSetCollars stays raised for the whole procedure; SetFrontNeckStyles and
            ' EnableCollarsTab skip EnableCollarStylesByNeckline while it is set.
            gbSetCollars = True
            If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()
            If gbSetBackClosure = False Then EnableBackClosuresByStyle()

            ' All collar detail controls start disabled, and the band flag is cleared in model and
            ' checkbox, so each collar branch below enables only what it needs. Collar 45 is the
            ' branch that switches the band back on.
            EnableCollarSettings(False)
            ChangeCollarWidth()
            ChangeCollarBand()

            ' Front 11 accepts only collars 26 and 28, and front 12 only 27, the values
            ' SetFrontNeckStyles forces; any other collar drops the front neckline and
            ' recalculates front depth. Fronts 34, 35 and 14 only open the width combo.
            Select Case udtStyle.FNeckline
                Case 34, 35, 14 'ROUNDEDGE, EXTENDEDCOLLAR,BAND
                    cmbCollar.Enabled = True
                Case 11
                    If udtStyle.CollarStyle <> 26 And udtStyle.CollarStyle <> 28 Then
                        ResetFrontNecklineOption()
                        ChangeFrontNeckDepth()
                    End If
                Case 12 'Shawl
                    If udtStyle.CollarStyle <> 27 Then
                        ResetFrontNecklineOption()
                        ChangeFrontNeckDepth()
                    End If
                Case 13  'SURPLICE
            End Select
            'CollarStyle
            Select Case udtStyle.CollarStyle
                ' These collar codes need only the width combo.
                Case 4, 6, 8, 12, 15, 35 '4=Shawl,6=Portrait,8=Shawl,15=Hood,35=Large Roll
                    cmbCollar.Enabled = True
                Case 31
                    cmbCollar.Enabled = False
                ' Collar 1 opens width, points, spread and band, plus collar style buttons 1 to 3.
                Case 1
                    chkCollarBand.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    CollarStyleBtns(1).Enabled = True '1=Classic, 2=Contrast, 3=Cutaways
                    CollarStyleBtns(2).Enabled = True
                    CollarStyleBtns(3).Enabled = True
                Case 2 'Officer
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    chkCollarBand.Enabled = True
                ' Collar 45 turns the band on in both udtStyle and the checkbox after
                ' EnableCollarSettings cleared it, and opens the band size combos.
                Case 45 'ClassicBand
                    udtStyle.CollarBand = True
                    chkCollarBand.Checked = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    cmbCollarBandWidth.Enabled = True
                    cmbCollarBandHeight.Enabled = True
                Case 30, 40 'Wing, Convert
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                ' Back closures are enabled, then zipper and open back closures and front closures
                ' 5 and 8 are removed, and a current selection on a removed button is reset in
                ' each case. Example: collar 14 with UClosure 8 resets the front closure.
                Case 13, 14, 25, 34, 43 'Surplice, Dickey, Ascot,
                    EnableBackClosures(True)
                    cmbCollar.Enabled = True
                    BClosureBtns(4).Enabled = False 'ZIPPER
                    BClosureBtns(2).Enabled = False 'OPENCLOSURE
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()
                    End Select
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(8).Enabled = False    'PLACKET
                    Select Case udtStyle.UClosure
                        Case 5, 8
                            ResetFrontClosureOption()
                    End Select
                ' Back closures are all disabled here without a reset; the block at the end still
                ' resets a back closure of 2 or 4, because the collar code is nonzero.
                Case 32
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(8).Enabled = False    'PLACKET
                    Select Case udtStyle.UClosure
                        Case 5, 8
                            ResetFrontClosureOption()
                    End Select
                ' Front closures are disabled and any UClosure other than 17 is reset.
                Case 33
                    EnableFrontClosures(False)
                    If udtStyle.UClosure <> 17 Then ResetFrontClosureOption()
                ' Collar spread is fixed at -2 before display; with dUnits 1 and RoundUnits 1 the
                ' combo shows -2.
                Case 36
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                    udtSetting.CollarSpread = -2
                    cmbCollarSpread.Text = Math.Round((udtSetting.CollarSpread * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                ' Front and back closures are disabled and only no-closure (0) and wrap (6) come
                ' back; any other UClosure is reset. For ComboCoverUp garments the lining is
                ' forced to 1, Facings Only, with lining buttons 1 and 2 disabled. Collars 11, 38
                ' and 24 repeat this lining rule.
                Case 9 'SHIRT
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(0).Enabled = True    'NO FRONT CLOSURE
                    UClosureBtns(6).Enabled = True    'WRAP
                    If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 6 Then ResetFrontClosureOption()
                    If giGarmentType = eGarmentType.ComboCoverUp Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                ' Snap and placket front closures are removed for these collars, and a current
                ' UClosure of 4 or 5 is reset.
                Case 18, 21, 22, 29, 39, 44 'FreedomShirt, Popover, Jumbo, Yoga Dress, Very Large Collar
                    cmbCollar.Enabled = True
                    UClosureBtns(4).Enabled = False    'SNAP
                    UClosureBtns(5).Enabled = False    'PLACKET
                    Select Case udtStyle.UClosure
                        Case 4, 5
                            ResetFrontClosureOption()
                    End Select
                ' Only the band size combos open for collar 5; the width combo stays off.
                Case 5 'Folded Band
                    cmbCollarBandWidth.Enabled = True
                    cmbCollarBandHeight.Enabled = True
                Case 41 'Cuff
                    cmbCollar.Enabled = True
                    chkCollarBand.Enabled = True
                ' The reverse of collar 9: no-closure and wrap are removed, and a UClosure of 0 or
                ' 6 is reset.
                Case 37
                    cmbCollar.Enabled = True
                    UClosureBtns(0).Enabled = False    'NO FRONT CLOSURE
                    UClosureBtns(6).Enabled = False    'WRAP
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then ResetFrontClosureOption()
                ' Only front closures 2, 3, 4 and 17 are offered and kept; everything else is
                ' reset.
                Case 42
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(3).Enabled = True 'COLLARZIPPER
                    UClosureBtns(4).Enabled = True 'SNAP
                    UClosureBtns(2).Enabled = True 'ZIPPER
                    UClosureBtns(17).Enabled = True    'BINDING
                    Select Case udtStyle.UClosure
                        Case 2, 3, 4, 17
                        Case Else
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                ' Only UClosure 0 is kept. cmbButton is opened together with the collar width,
                ' points and band controls.
                Case 11, 38 'PolarNapFleece Variation
                    EnableFrontClosures(False)
                    If udtStyle.UClosure <> 0 Then ResetFrontClosureOption()
                    cmbButton.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    chkCollarBand.Enabled = True
                    If giGarmentType = eGarmentType.ComboCoverUp Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                ' Back closures go off while band height and width open; collar 17 below opens
                ' only the height.
                Case 10, 16 'Solid Band
                    EnableBackClosures(False)
                    cmbCollarBandHeight.Enabled = True
                    cmbCollarBandWidth.Enabled = True
                Case 17
                    EnableBackClosures(False)
                    cmbCollarBandHeight.Enabled = True
                ' Five front closure buttons come back, and a current closure of 4 or 5 is reset.
                Case 19
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(3).Enabled = True 'COLLARZIPPER
                    UClosureBtns(2).Enabled = True 'ZIPPER
                    UClosureBtns(0).Enabled = True 'NO FRONT CLOSURE
                    UClosureBtns(6).Enabled = True 'WRAP
                    UClosureBtns(17).Enabled = True 'BINDING
                    Select Case udtStyle.UClosure
                        Case 4, 5
                            ResetFrontClosureOption()
                    End Select
                ' The vest collar keeps only front closures 0 and 6; collar 24 follows the same
                ' rule and also applies the ComboCoverUp lining rule.
                Case 20 'VestCollar
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(6).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 0, 6
                        Case Else
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                Case 24 'Polar Top
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(6).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 0, 6
                        Case Else
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                    If giGarmentType = eGarmentType.ComboCoverUp Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                ' The front closure is reset unconditionally after the group is disabled.
                Case 3 'Convert
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()
                    cmbCollar.Enabled = True
                ' Collar 27 drives the front neckline the other way: the front becomes 12 with its
                ' text and checked button, and front depth is recalculated. Roll and shawl buttons
                ' open for every style except Formal Vest. Notch buttons open only for
                ' NotchedLapelShawl, and notch width and depth for both lapel shawl types,
                ' followed by ChangeNotchDepth.
                Case 27 'When Collar Converts to Shawl
                    udtStyle.FNeckline = 12 'shawl
                    udtStyleText.FNeckline = "Shawl"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    ChangeFrontNeckDepth()
                    cmbCollar.Enabled = True
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            bEnabled = False
                        Case Else
                            bEnabled = True
                    End Select
                    CollarRollBtns(1).Enabled = bEnabled
                    CollarRollBtns(2).Enabled = bEnabled
                    CollarRollBtns(3).Enabled = bEnabled
                    CollarRollBtns(4).Enabled = bEnabled
                    CollarShawlBtns(1).Enabled = bEnabled
                    CollarShawlBtns(2).Enabled = bEnabled
                    CollarShawlBtns(3).Enabled = bEnabled
                    CollarShawlBtns(4).Enabled = bEnabled
                    If udtStyle.ShawlType = eShawlType.NotchedLapelShawl Then
                        CollarShawlNotchBtns(1).Enabled = True
                        CollarShawlNotchBtns(2).Enabled = True
                        CollarShawlNotchBtns(3).Enabled = True
                    End If
                    If udtStyle.ShawlType = eShawlType.LapelShawl Or udtStyle.ShawlType = eShawlType.NotchedLapelShawl Then
                        cmbNotchWidth.Enabled = True
                        cmbNotchDepth.Enabled = True
                        ChangeNotchDepth()
                    End If
            End Select
            ' Pleats are refreshed only for jackets, blazers and combo cover-ups.
            Select Case giGarmentType
                Case eGarmentType.Jackets, eGarmentType.Blazers, eGarmentType.ComboCoverUp
                    EnablePleatsByStyle()
            End Select
            ' Any collar code above 0 switches the back neckline buttons off and resets the back
            ' neckline. EnableBackNecklines(False) resets it only for Strapped, so the extra call
            ' makes the reset unconditional. With no collar, the back buttons are recomputed from
            ' the style.
            If udtStyle.CollarStyle > 0 Then
                EnableBackNecklines(False)
                ResetBackNecklineOption()
            Else
                EnableBackNecklinesByStyle()
            End If

            ' With a collar, zipper and open back closures are removed, and a current back closure
            ' of 2 or 4 is reset, whatever the collar branch above did.
            If udtStyle.CollarStyle > 0 Then
                'BACK CLOSURE
                BClosureBtns(4).Enabled = False    'ZIPPER
                BClosureBtns(2).Enabled = False    'Open Closure
                If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then ResetBackClosureOption()
            End If
            ' The flag is lowered only after every collar-dependent group has been adjusted.
            gbSetCollars = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Uses one flag for every collar detail control, but the band checkbox is unchecked and
    ''' udtStyle.CollarBand cleared whatever the flag. There is no handler here, so an exception
    ''' reaches the caller's Catch.
    ''' </summary>
    Friend Sub EnableCollarSettings(bEnabled As Boolean)
        chkCollarBand.Enabled = bEnabled : chkCollarBand.Checked = False : udtStyle.CollarBand = False
        cmbCollarBandHeight.Enabled = bEnabled
        cmbCollarBandWidth.Enabled = bEnabled
        CollarRollBtns(1).Enabled = bEnabled
        CollarRollBtns(2).Enabled = bEnabled
        CollarRollBtns(3).Enabled = bEnabled
        CollarRollBtns(4).Enabled = bEnabled
        cmbCollar.Enabled = bEnabled
        cmbCollarPoints.Enabled = bEnabled
        cmbCollarSpread.Enabled = bEnabled
        CollarStyleBtns(1).Enabled = bEnabled
        CollarStyleBtns(2).Enabled = bEnabled
        CollarStyleBtns(3).Enabled = bEnabled
        CollarShawlBtns(1).Enabled = bEnabled
        CollarShawlBtns(2).Enabled = bEnabled
        CollarShawlBtns(3).Enabled = bEnabled
        CollarShawlBtns(4).Enabled = bEnabled
        CollarShawlNotchBtns(1).Enabled = bEnabled
        CollarShawlNotchBtns(2).Enabled = bEnabled
        CollarShawlNotchBtns(3).Enabled = bEnabled
        cmbNotchWidth.Enabled = bEnabled
        cmbNotchDepth.Enabled = bEnabled
    End Sub
    ''' <summary>
    ''' Chooses which collar buttons are offered from panel style, inset panel and style text, makes
    ''' sure the collar width is nonzero and shows it, then calls SetCollarStyles to apply the
    ''' current collar code. PanelStyle 2 with an InsetPanel other than 1 or 2 leaves the buttons as
    ''' they were.
    ''' </summary>
    Friend Sub EnableCollarsTab()
        Select Case udtStyle.PanelStyle
            Case 1 '1=None
                EnableCollarStyles(False)
            Case 2
                Select Case udtStyle.InsetPanel
                    Case 1 'SET IN SCOOP
                        EnableCollarStyles(False)
                    Case 2
                        ' EnableCollarStylesByNeckline is skipped while SetCollarStyles is
                        ' running, as flagged by gbSetCollars.
                        If gbSetCollars = False Then EnableCollarStylesByNeckline()
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    ' Off Shoulder offers only collars 0 and 15; any other collar becomes 0 with
                    ' text "No Collar", and the button matching the resulting code is checked.
                    Case "Off Shoulder"
                        EnableCollarStyles(False)
                        CollarBtns(0).Enabled = True 'NOCOLLAR
                        CollarBtns(15).Enabled = True
                        If udtStyle.CollarStyle <> 0 And udtStyle.CollarStyle <> 15 Then
                            udtStyle.CollarStyle = 0
                            udtStyleText.CollarStyle = "No Collar"
                        End If
                        CollarBtns(udtStyle.CollarStyle).Checked = True
                    ' Four collars are offered here, but the current collar is not changed.
                    Case "One Shoulder", "Shoulder Drape", "Ballerina", "Criss Cross", "Bandeau"
                        EnableCollarStyles(False)
                        CollarBtns(0).Enabled = True 'NOCOLLAR
                        CollarBtns(23).Enabled = True 'STAND S
                        CollarBtns(22).Enabled = True 'STAND
                        CollarBtns(12).Enabled = True 'SHAWL
                    ' Wrap Dress offers six collars without resetting the current one.
                    Case "Wrap Dress"
                        EnableCollarStyles(False)
                        CollarBtns(0).Enabled = True  'NOCOLLAR
                        CollarBtns(1).Enabled = True  'NOTCHED
                        CollarBtns(2).Enabled = True  'MANDARIN
                        CollarBtns(4).Enabled = True 'SHAWL
                        CollarBtns(6).Enabled = True 'PORTRAIT
                        CollarBtns(21).Enabled = True
                    ' All collar buttons go off and the current collar code is kept.
                    Case "Sundress", "Twist", "Infinity", "Yoga Top", "Strapped", "Shoulder Cut Out", "Scarf Wrap", "Mock Wrap"
                        EnableCollarStyles(False)
                    Case Else
                        If gbSetCollars = False Then EnableCollarStylesByNeckline()
                End Select
        End Select
        ' A zero collar width becomes 2 before display; with dUnits 1 and RoundUnits 1 the combo
        ' shows 2.
        If udtSetting.CollarWidth = 0 Then
            udtSetting.CollarWidth = 2
        End If
        cmbCollar.Text = Math.Round((udtSetting.CollarWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
        ' SetCollarStyles runs last, so the collar detail controls follow the buttons just chosen.
        SetCollarStyles()
    End Sub
    ''' <summary>
    ''' Starts from every collar button disabled. Back neckline 2, 3, 5 or 6, or back closure 2 or
    ''' 4, forbids collars. Otherwise the front neckline picks the allowed set and resets a collar
    ''' outside it. The set is then narrowed for placket closure 5, and for short sets or any
    ''' nonzero upper closure.
    ''' </summary>
    Friend Sub EnableCollarStylesByNeckline()

        Try
            ' All collar buttons start disabled; each branch below enables only its allowed set.
            EnableCollarStyles(False)
            ' Back neckline 2 forbids collars and resets one, except for the Off Shoulder style,
            ' which keeps its collar although every collar button stays disabled.
            Select Case udtStyle.BNeckline
                Case 2
                    If udtStyle.CollarStyle <> 0 And udtStyleText.UStyle <> "Off Shoulder" Then
                        ResetCollarOption()
                    End If
                Case 3, 5, 6 'BACK NECK CUT-OUT, truncated FRONT CLOSURE
                    If udtStyle.CollarStyle <> 0 Then ResetCollarOption()
                Case Else
                    ' Back closures 2 and 4 likewise reset any collar; only when none of these
                    ' back conditions holds does the front neckline choose the collar set.
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            If udtStyle.CollarStyle <> 0 Then ResetCollarOption() 'Open or Zipper
                        Case Else
                            Select Case udtStyle.FNeckline
                                ' Front 31 makes shirt, fleece and notched collars depend on the
                                ' upper closure being 0 or 6. The current collar survives only
                                ' when it is 0, 7, 9, 23, 24, 29, 38 or 39.
                                Case 31
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(23).Enabled = True 'STAND S
                                    CollarBtns(29).Enabled = True 'NOTCHED OPEN
                                    CollarBtns(7).Enabled = True 'OFFICER OPEN
                                    CollarBtns(24).Enabled = True 'KISSING BAND
                                    CollarBtns(39).Enabled = True  'Deep V Collar
                                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                                        CollarBtns(9).Enabled = True 'SHIRT
                                        CollarBtns(38).Enabled = True  'PolarNapFleece
                                        CollarBtns(11).Enabled = True 'NOTCHED
                                    Else
                                        CollarBtns(9).Enabled = False 'SHIRT
                                        CollarBtns(38).Enabled = False 'PolarNapFleece
                                        CollarBtns(11).Enabled = False 'NOTCHED
                                    End If
                                    Select Case udtStyle.CollarStyle
                                        Case 0, 7, 9, 23, 24, 29, 38, 39
                                        Case Else
                                            ResetCollarOption()
                                    End Select
                                ' Front 20 offers no collar buttons and does not reset the current
                                ' collar; fronts 24 and 25 offer only 0 and 23, also without a
                                ' reset.
                                Case 20 'COLLAROPEN, COLLAROPEN
                                Case 24, 25 'CAP
                                    CollarBtns(0).Enabled = True 'NOCOLLAR
                                    CollarBtns(23).Enabled = True 'STAND S
                                ' Front 1 opens the widest set, and this branch does not reset the
                                ' current collar.
                                Case 1 'Classic
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(24).Enabled = True  'KISSING BAND
                                    CollarBtns(1).Enabled = True  'NOTCHED
                                    CollarBtns(2).Enabled = True  'MANDARIN
                                    CollarBtns(4).Enabled = True  'SHAWL
                                    CollarBtns(5).Enabled = True  'SHAWL CONTRAST
                                    CollarBtns(6).Enabled = True   'PORTRAIT
                                    CollarBtns(7).Enabled = True  'OFFICER
                                    CollarBtns(8).Enabled = True  'OFFICER OPEN
                                    CollarBtns(12).Enabled = True  'NEHRU
                                    CollarBtns(13).Enabled = True  'BAND
                                    CollarBtns(14).Enabled = True  'ASCOT
                                    CollarBtns(23).Enabled = True
                                    CollarBtns(16).Enabled = True
                                    CollarBtns(10).Enabled = True
                                    CollarBtns(17).Enabled = True
                                    CollarBtns(29).Enabled = True
                                    CollarBtns(30).Enabled = True
                                    CollarBtns(32).Enabled = True
                                    CollarBtns(35).Enabled = True
                                    CollarBtns(36).Enabled = True
                                    CollarBtns(22).Enabled = True
                                    CollarBtns(37).Enabled = True
                                    CollarBtns(39).Enabled = True  'Deep V Collar
                                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                                        CollarBtns(9).Enabled = True 'SHIRT
                                        CollarBtns(38).Enabled = True  'PolarNapFleece
                                        CollarBtns(11).Enabled = True 'NOTCHED
                                    Else
                                        CollarBtns(9).Enabled = False 'SHIRT
                                        CollarBtns(38).Enabled = False 'PolarNapFleece
                                        CollarBtns(11).Enabled = False 'NOTCHED
                                    End If
                                ' Front 28 resets the listed collar codes and keeps all others,
                                ' including those with empty branches.
                                Case 28
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(1).Enabled = True  'NOTCHED
                                    CollarBtns(2).Enabled = True  'MANDARIN
                                    CollarBtns(4).Enabled = True  'SHAWL
                                    CollarBtns(6).Enabled = True   'PORTRAIT
                                    CollarBtns(7).Enabled = True  'OFFICER
                                    CollarBtns(8).Enabled = True  'OFFICER OPEN
                                    CollarBtns(12).Enabled = True  'NEHRU
                                    CollarBtns(30).Enabled = True
                                    CollarBtns(35).Enabled = True
                                    CollarBtns(36).Enabled = True
                                    CollarBtns(22).Enabled = True
                                    CollarBtns(37).Enabled = True
                                    CollarBtns(32).Enabled = True

                                    Select Case udtStyle.CollarStyle
                                        Case 5, 18, 19, 20, 21, 24, 25, 26, 27, 28, 33, 34
                                            ResetCollarOption()
                                        Case 23
                                        Case 29
                                        Case 30
                                        Case 31
                                        Case 32
                                    End Select

                                ' For fronts 3 and 16, collar 31 is offered unless the upper
                                ' closure is 2, 3, 4, 5 or 12, and 38 only with closure 0 or 6.
                                Case 3, 16
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(23).Enabled = True 'STAND S
                                    CollarBtns(18).Enabled = True   'MinimizerConvert
                                    CollarBtns(19).Enabled = True   'ZipperConvert
                                    CollarBtns(20).Enabled = True   'SemiConvert
                                    CollarBtns(21).Enabled = True    'MidConvert
                                    CollarBtns(33).Enabled = True
                                    CollarBtns(22).Enabled = True
                                    CollarBtns(29).Enabled = True
                                    CollarBtns(3).Enabled = True
                                    CollarBtns(1).Enabled = True
                                    CollarBtns(2).Enabled = True
                                    CollarBtns(4).Enabled = True
                                    CollarBtns(6).Enabled = True
                                    CollarBtns(36).Enabled = True
                                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                                        CollarBtns(38).Enabled = True
                                    Else
                                        CollarBtns(38).Enabled = False  'PolarNapFleece
                                    End If
                                    Select Case udtStyle.UClosure
                                        Case 2, 3, 4, 5, 12
                                            CollarBtns(31).Enabled = False 'NertaButtCollar
                                        Case Else
                                            CollarBtns(31).Enabled = True 'NertaButtCollar
                                    End Select
                                    ' Collars 31 and 38 are kept only if their button ended up
                                    ' enabled above, so this Select must follow the enabling
                                    ' steps. Example: UClosure 4 with collar 31 disables button
                                    ' 31, so the collar is reset; collar 1 is kept whatever the
                                    ' closure.
                                    Select Case udtStyle.CollarStyle
                                        Case 0, 1, 2, 3, 4, 6, 7, 18, 19, 20, 21, 22, 23, 29, 33, 36
                                        Case 31, 38
                                            If Not CollarBtns(udtStyle.CollarStyle).Enabled Then ResetCollarOption()
                                        Case Else
                                            ResetCollarOption()
                                    End Select

                                ' For Off Shoulder only collars 0 and 15 are offered; neither path
                                ' here resets the current collar.
                                Case 2
                                    If udtStyleText.UStyle = "Off Shoulder" Then
                                        CollarBtns(0).Enabled = True  'NOCOLLAR
                                        CollarBtns(15).Enabled = True  'STRIP
                                    Else
                                        CollarBtns(0).Enabled = True  'NOCOLLAR
                                        CollarBtns(29).Enabled = True 'Notched Open Collar
                                        CollarBtns(23).Enabled = True  'STAND S
                                        CollarBtns(24).Enabled = True  'KISSING BAND
                                        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                                            CollarBtns(38).Enabled = True  'PolarNapFleece
                                        Else
                                            CollarBtns(38).Enabled = False  'PolarNapFleece
                                        End If
                                    End If
                                ' Front 4 keeps collars 0, 23 and 34 and resets any other collar.
                                Case 4 'SHIRT BACK
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(34).Enabled = True  'BAND TO HEM
                                    CollarBtns(23).Enabled = True 'STAND S
                                    Select Case udtStyle.CollarStyle
                                        Case 0, 23, 34
                                        Case Else
                                            ResetCollarOption()
                                    End Select
                                ' Front 17 keeps only collars 0 and 34.
                                Case 17
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(34).Enabled = True  'BAND TO HEM
                                    Select Case udtStyle.CollarStyle
                                        Case 0, 34
                                        Case Else
                                            ResetCollarOption()
                                    End Select
                                ' For front 30, the kept list matches the sixteen buttons enabled
                                ' here.
                                Case 30 'SCARF
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(1).Enabled = True  'NOTCHED
                                    CollarBtns(2).Enabled = True  'MANDARIN
                                    CollarBtns(4).Enabled = True 'SHAWL
                                    CollarBtns(5).Enabled = True 'CONTRAST
                                    CollarBtns(6).Enabled = True 'PORTRAIT
                                    CollarBtns(37).Enabled = True 'COLLARLESS
                                    CollarBtns(16).Enabled = True 'CHOKER
                                    CollarBtns(10).Enabled = True 'LOOSE
                                    CollarBtns(17).Enabled = True 'SQUARE
                                    CollarBtns(36).Enabled = True 'CONVERT
                                    CollarBtns(13).Enabled = True 'BAND
                                    CollarBtns(14).Enabled = True 'ASCOT
                                    CollarBtns(30).Enabled = True
                                    CollarBtns(35).Enabled = True
                                    CollarBtns(8).Enabled = True
                                    Select Case udtStyle.CollarStyle
                                        Case 0, 1, 2, 4, 5, 6, 8, 10, 13, 14, 16, 17, 30, 35, 36, 37
                                        Case Else
                                            ResetCollarOption()
                                    End Select
                                ' These fronts leave every collar button disabled and keep the
                                ' current collar code.
                                Case 5, 7, 8, 13, 14, 26, 27, 29 '5=Strapped, 7=Infinity, 8=YogaTop, 26=MockNeck, 27=FaceMask
                                ' Front 6 offers 0 and 25, resetting any other collar only when
                                ' gbLoadStyle is False.
                                Case 6 'Bandeau
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(25).Enabled = True 'DOUBLEROLL
                                    If gbLoadStyle = False And udtStyle.CollarStyle <> 0 And udtStyle.CollarStyle <> 25 Then
                                        ResetCollarOption()
                                    End If
                                ' For fronts 9, 10 and 18, the kept list matches the eighteen
                                ' buttons enabled here.
                                Case 9, 10, 18 '9=SideSnapPlacket, 10=CrissCross, 18=Heatwave
                                    CollarBtns(0).Enabled = True  'NOCOLLAR
                                    CollarBtns(1).Enabled = True  'NOTCHED
                                    CollarBtns(2).Enabled = True  'MANDARIN
                                    CollarBtns(4).Enabled = True 'SHAWL
                                    CollarBtns(5).Enabled = True
                                    CollarBtns(6).Enabled = True 'PORTRAIT
                                    CollarBtns(7).Enabled = True 'OFFICER
                                    CollarBtns(8).Enabled = True 'OFFICER OPEN
                                    CollarBtns(12).Enabled = True 'NEHRU
                                    CollarBtns(16).Enabled = True
                                    CollarBtns(10).Enabled = True
                                    CollarBtns(17).Enabled = True
                                    CollarBtns(30).Enabled = True
                                    CollarBtns(35).Enabled = True
                                    CollarBtns(36).Enabled = True
                                    CollarBtns(37).Enabled = True
                                    CollarBtns(23).Enabled = True
                                    CollarBtns(39).Enabled = True 'Deep V Collar

                                    Select Case udtStyle.CollarStyle
                                        Case 0, 1, 2, 4, 5, 6, 7, 8, 10, 12, 16, 17,
                                             23, 30, 35, 36, 37, 39
                                        Case Else
                                            ResetCollarOption()
                                    End Select
                                ' Fronts 34 and 35 open only the collar width combo, with no
                                ' collar button.
                                Case 34, 35 'ROUNDEDEDGE,EXTENDEDCOLLAR
                                    cmbCollar.Enabled = True
                                ' Front 11 allows collar 26 always and 28 for every style but
                                ' Raglan; any other collar is reset, matching the 26/28 check in
                                ' SetCollarStyles.
                                Case 11 'PolarNapFleeceVariation
                                    CollarBtns(26).Enabled = True  'COLLARLESSNOTCH
                                    If udtStyleText.UStyle <> "Raglan" Then
                                        CollarBtns(28).Enabled = True  'SHIRT POINT-OF-CONTACT
                                    End If
                                    If udtStyle.CollarStyle <> 26 And udtStyle.CollarStyle <> 28 Then
                                        ResetCollarOption()
                                    End If
                                ' Front 12 forces collar 27 and checks its button, the counterpart
                                ' of SetCollarStyles turning collar 27 into front 12.
                                Case 12 'SHAWL
                                    CollarBtns(27).Checked = True
                                    udtStyle.CollarStyle = 27
                            End Select
                            ' Placket closure 5 removes the listed buttons from whatever the front
                            ' branch offered; the kept list holds the collar codes that stay valid
                            ' with a placket.
                            Select Case udtStyle.UClosure
                                Case 5 'PLACKET
                                    CollarBtns(4).Enabled = False  'SHAWL
                                    CollarBtns(6).Enabled = False  'PORTRAIT
                                    CollarBtns(30).Enabled = False 'SCARF
                                    CollarBtns(40).Enabled = False  'ConvertTriangle
                                    CollarBtns(35).Enabled = False 'EXTENDEDCOLLAR
                                    CollarBtns(7).Enabled = False  'OFFICER
                                    CollarBtns(9).Enabled = False  'SHIRT
                                    CollarBtns(39).Enabled = False 'Deep V Collar
                                    CollarBtns(11).Enabled = False  'NOTCH
                                    CollarBtns(32).Enabled = False 'NOTCHED CONTRAST
                                    CollarBtns(29).Enabled = False 'NOTCHED OPEN COLLAR
                                    CollarBtns(8).Enabled = False  'OFFICER OPEN
                                    CollarBtns(16).Enabled = False
                                    CollarBtns(17).Enabled = False
                                    CollarBtns(10).Enabled = False
                                    CollarBtns(24).Enabled = False
                                    CollarBtns(13).Enabled = False
                                    CollarBtns(14).Enabled = False
                                    Select Case udtStyle.CollarStyle
                                        Case 1, 2, 4, 5, 6, 12, 22, 23, 30, 35, 36, 37, 40, 41, 45
                                        Case Else
                                            ResetCollarOption()
                                    End Select
                            End Select
                            ' Final restriction for short sets or any nonzero upper closure. It
                            ' runs after every front branch, so it overrides any closure check
                            ' those branches made for these four buttons.
                            If giGarmentType = eGarmentType.ShortSets Or udtStyle.UClosure <> 0 Then
                                CollarBtns(11).Enabled = False 'NOTCHED
                                CollarBtns(38).Enabled = False 'PolarNapFleece
                                CollarBtns(9).Enabled = False  'SHIRT
                                CollarBtns(3).Enabled = False 'MANDARIN
                            End If

                    End Select
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Sets every collar button from index 0 to 39 to one state; button 40 is not touched.
    ''' </summary>
    Friend Sub EnableCollarStyles(bEnabled As Boolean)
        Try
            CollarBtns(0).Enabled = bEnabled 'NOCOLLAR
            CollarBtns(1).Enabled = bEnabled 'NOTCHED
            CollarBtns(2).Enabled = bEnabled 'OFFICER
            CollarBtns(3).Enabled = bEnabled 'CONVERT
            CollarBtns(4).Enabled = bEnabled 'SHAWL
            CollarBtns(5).Enabled = bEnabled 'grosgrain contrast
            CollarBtns(6).Enabled = bEnabled 'PORTRAIT
            CollarBtns(37).Enabled = bEnabled 'COLLARLESS
            CollarBtns(7).Enabled = bEnabled 'OFFICEROPEN
            CollarBtns(8).Enabled = bEnabled 'OFFICERCONTRAST
            CollarBtns(9).Enabled = bEnabled 'SHIRTCOLLAR
            CollarBtns(39).Enabled = bEnabled 'Deep V Collar
            CollarBtns(11).Enabled = bEnabled 'NOTCHED
            CollarBtns(38).Enabled = bEnabled 'PolarNapFleece
            CollarBtns(12).Enabled = bEnabled 'NEHRU
            CollarBtns(13).Enabled = bEnabled 'BAND
            CollarBtns(14).Enabled = bEnabled 'ASCOT
            CollarBtns(15).Enabled = bEnabled 'BAND
            CollarBtns(16).Enabled = bEnabled 'CHOKERPOINT
            CollarBtns(10).Enabled = bEnabled 'LOOSECOLLAR
            CollarBtns(17).Enabled = bEnabled 'SQUARECOLLAR
            CollarBtns(18).Enabled = bEnabled 'MinimizedConvert
            CollarBtns(19).Enabled = bEnabled 'ZipperConvert
            CollarBtns(20).Enabled = bEnabled 'SemiConvert
            CollarBtns(21).Enabled = bEnabled 'MidConvert
            CollarBtns(22).Enabled = bEnabled 'STANDARD
            CollarBtns(23).Enabled = bEnabled 'STANDS
            CollarBtns(24).Enabled = bEnabled 'KISSINGBAND
            CollarBtns(25).Enabled = bEnabled 'DOUBLEROLL
            CollarBtns(26).Enabled = bEnabled 'COLLARLESSNOTCH
            CollarBtns(27).Enabled = bEnabled 'COLLARLESSSHAWL
            CollarBtns(28).Enabled = bEnabled 'SHIRTPOINTOFCONTACT
            CollarBtns(31).Enabled = bEnabled 'NERTABUTT
            CollarBtns(29).Enabled = bEnabled 'OPEN COLLAR
            CollarBtns(30).Enabled = bEnabled 'Scarf
            CollarBtns(32).Enabled = bEnabled 'CONTRAST
            CollarBtns(33).Enabled = bEnabled 'ADMIRAL
            CollarBtns(34).Enabled = bEnabled 'BAND TO HEM
            CollarBtns(35).Enabled = bEnabled 'MONK LAPEL
            CollarBtns(36).Enabled = bEnabled 'CONVERT/SHAWL
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the four neckline measurement combos in three passes, where later passes win: the front
    ''' code first, then certain back codes re-enable back depth, then the style text overrides
    ''' both. Example: front 4 disables all four, back 16 turns back depth on again, and style
    ''' Strapped finally enables front and back depth and disables width and neck point. There is no
    ''' handler here.
    ''' </summary>
    Friend Sub EnableNecklineCombos()

        Select Case udtStyle.FNeckline
            Case 22 'OFFSHOULDER
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckPoint.Enabled = False
                ' Neck width is forced to 0 in the setting and the combo text, not only disabled;
                ' fronts 20 and 33 below do the same.
                cmbNeckWidth.Enabled = False : udtSetting.NeckWidth = 0 : cmbNeckWidth.Text = "0"
            Case 29 'VEEFRONT 
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckPoint.Enabled = True
                cmbNeckWidth.Enabled = True
            Case 14 'BAND
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
            Case 13 'SURPLICE
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
            Case 20, 33 'COLLAROPEN, SLEEVESEAM
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = False : udtSetting.NeckWidth = 0 : cmbNeckWidth.Text = "0"
                cmbNeckPoint.Enabled = False
            Case 4, 7, 15, 23 'RAGLAN, TEESHIRT, HALTERPULL, CUTAWAY
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
            Case Else
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
        End Select
        ' This pass can only enable back depth, never disable it.
        Select Case udtStyle.BNeckline
            Case 1, 2, 3, 5, 6, 7, 14, 16
                cmbBNeckDepth.Enabled = True
        End Select

        ' Style overrides come last; styles not listed keep the results of the two passes above.
        Select Case udtStyleText.UStyle
            Case "Sundress"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
            Case "Criss Cross", "Wrap Dress"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
            Case "Ballerina", "One Shoulder", "Shoulder Cut Out", "Shoulder Drape"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
            Case "Strapped"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
            Case "Warm Up", "Infinity", "Off Shoulder", "Scarf Wrap", "Wrap", "Bib Top", "Shrug", "Hoodie", "Hooded Wrap", "Strapless", "Bandeau", "Twist", "Peasant"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
        End Select


    End Sub
    ''' <summary>
    ''' Restricts front necklines to those that fit the yoke seam. The whole group is disabled
    ''' first, then the seam's subset is enabled only if FYoke is True, and any front outside the
    ''' subset is reset; seam 4 resets the front outright. With a back yoke, back codes 7 and 14 are
    ''' disabled and reset, the reverse of SetBackNeckStyles removing the yoke for those codes.
    ''' </summary>
    Friend Sub EnableNecklinesForYokes()
        ' Outside gbLoadStyle this call already resets any front other than 1, before the seam
        ' checks below.
        EnableFrontNecklines(False)
        Select Case udtStyle.YokeSeam
            ' Each seam branch sets its buttons to FYoke, so with FYoke False they all stay off
            ' while the reset list still applies.
            Case 3 'Top
                FNeckBtns(1).Enabled = udtStyle.FYoke 'CREWNECK
                FNeckBtns(4).Enabled = udtStyle.FYoke 'Raglan
                FNeckBtns(31).Enabled = udtStyle.FYoke 'Dolman
                Select Case udtStyle.FNeckline
                    Case 1, 4, 31
                    Case Else
                        ResetFrontNecklineOption()
                End Select
            Case 1 'Inside
                FNeckBtns(1).Enabled = udtStyle.FYoke 'CREWNECK
                FNeckBtns(28).Enabled = udtStyle.FYoke 'SLEEVESEAM
                FNeckBtns(2).Enabled = udtStyle.FYoke 'VNECK
                FNeckBtns(31).Enabled = udtStyle.FYoke 'Dolman
                FNeckBtns(16).Enabled = udtStyle.FYoke 'CHOKER
                FNeckBtns(6).Enabled = udtStyle.FYoke
                FNeckBtns(4).Enabled = udtStyle.FYoke 'Raglan
                FNeckBtns(3).Enabled = udtStyle.FYoke 'SCOOP
                FNeckBtns(5).Enabled = udtStyle.FYoke
                FNeckBtns(17).Enabled = udtStyle.FYoke 'SLEEVESEAM
                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 4, 5, 6, 16, 17, 28, 31
                    Case Else
                        ResetFrontNecklineOption()
                End Select
            Case 2 'Inside
                FNeckBtns(1).Enabled = udtStyle.FYoke 'CREWNECK
                FNeckBtns(4).Enabled = udtStyle.FYoke 'Raglan
                FNeckBtns(31).Enabled = udtStyle.FYoke 'Dolman
                FNeckBtns(3).Enabled = udtStyle.FYoke 'SCOOP
                FNeckBtns(16).Enabled = udtStyle.FYoke 'CHOKER
                FNeckBtns(17).Enabled = udtStyle.FYoke 'SLEEVESEAM
                FNeckBtns(28).Enabled = udtStyle.FYoke 'SEPARATELINING
                Select Case udtStyle.FNeckline
                    Case 1, 3, 4, 16, 17, 28, 31
                    Case Else
                        ResetFrontNecklineOption()
                End Select
            Case 5 'BACK ONLY
                FNeckBtns(5).Enabled = udtStyle.FYoke
                FNeckBtns(16).Enabled = udtStyle.FYoke 'CHOKER
                FNeckBtns(2).Enabled = udtStyle.FYoke 'VNECK
                FNeckBtns(4).Enabled = udtStyle.FYoke 'Raglan
                FNeckBtns(3).Enabled = udtStyle.FYoke 'SCOOP
                FNeckBtns(17).Enabled = udtStyle.FYoke 'SLEEVESEAM
                FNeckBtns(28).Enabled = udtStyle.FYoke 'SEPARATELINING
                FNeckBtns(6).Enabled = udtStyle.FYoke
                FNeckBtns(1).Enabled = udtStyle.FYoke 'CREWNECK
                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 4, 5, 6, 16, 17, 28
                    Case Else
                        ResetFrontNecklineOption()
                End Select
            Case 4 'Front Only
                ResetFrontNecklineOption()
        End Select
        ' A back yoke excludes back codes 7 and 14, and a current back neckline on either is
        ' reset.
        If udtStyle.BYoke = True Then
            BNeckBtns(14).Enabled = False ' SHOULDERSEAM
            BNeckBtns(7).Enabled = False ' BATWING
            Select Case udtStyle.BNeckline
                Case 7, 14
                    ResetBackNecklineOption()
            End Select
        End If
    End Sub
End Module
