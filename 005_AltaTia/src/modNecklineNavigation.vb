' Keeps the garment-style option panels consistent with the shared style record. Each procedure
' reads udtStyle, udtStyleText and udtSetting, enables or disables indexed button arrays and combo
' boxes, and sends any choice that is no longer allowed to the matching Reset...Option routine.
' Most procedures follow the same order: enable or disable a whole group, change individual
' buttons, reset a now-invalid selection, and finish with EnableNecklineCombos. The front-neck,
' back-neck and collar routines set a gbSet... flag while they run. Before calling into another
' group, each routine checks that group's flag, so a routine already on the call stack is not
' re-entered from here. Front neckline, back neckline, closure and collar values are paired with
' one another, so changing one can force or reset the others.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Layout.Engine
Imports PLUSManaged
Module modNecklineNavigation
    ''' <summary>
    ''' Reconciles the rest of the style with the current udtStyle.FNeckline in several passes.
    ''' First it enforces the front/back neckline pairs and the front closure pairs. Next it clears
    ''' the collar and re-runs the enabling routine of every group that is not already being set. It
    ''' then settles the front yoke checkbox and applies the values that specific necklines force.
    ''' Last it recalculates collar width, neck depth and the neckline combos.
    ''' </summary>
    Friend Sub SetFrontNeckStyles()
        Try

            ' Stays True until just before the Catch, matching the gbSetBackNeck and gbSetCollars
            ' flags that this module tests before calling into those groups.
            gbSetFrontNeck = True

            ' Front neckline 21 forces back neckline 17, unless gbLoadStyle is set, in which case
            ' the stored back value is kept here.
            If Not gbLoadStyle And udtStyle.FNeckline = 21 Then udtStyle.BNeckline = 17
            ' The reverse check: back neckline 17 survives only alongside front 21. For example,
            ' FNeckline 5 with BNeckline 17 sends the back choice to ResetBackNecklineOption.
            If Not gbLoadStyle And udtStyle.BNeckline = 17 And udtStyle.FNeckline <> 21 Then ResetBackNecklineOption()

            ' Same two-way pairing as above, for front 22 and back 16.
            If Not gbLoadStyle And udtStyle.FNeckline = 22 Then udtStyle.BNeckline = 16
            If Not gbLoadStyle And udtStyle.BNeckline = 16 And udtStyle.FNeckline <> 22 Then ResetBackNecklineOption()

            ' Back necklines 4, 10, 11 and 13 are cleared every time. The FNeckline Select further
            ' down assigns them again for front 4 or 17, 15, 7 and 23. A back value from this set
            ' therefore survives only when the current front neckline sets it, and the reset has
            ' to run before that assignment.
            Select Case udtStyle.BNeckline
                Case 4, 10, 11, 13
                    ResetBackNecklineOption()
            End Select

            'Changing the FRONT closure
            Select Case udtStyle.UClosure
                ' Each of these front closures belongs to one front neckline: closure 13 to
                ' neckline 13, 12 to 30, 11 to 29, and 14 to 14. Moving the neckline away from its
                ' partner (for example from 29 to 1 while UClosure is 11) resets the closure. The
                ' FNeckline Select below sets the closure again when the partner neckline is
                ' chosen.
                Case 13
                    If udtStyle.FNeckline <> 13 Then ResetFrontClosureOption()
                Case 12
                    If udtStyle.FNeckline <> 30 Then ResetFrontClosureOption()
                Case 11
                    If udtStyle.FNeckline <> 29 Then ResetFrontClosureOption()
                Case 14
                    If udtStyle.FNeckline <> 14 Then ResetFrontClosureOption()
            End Select

            ' The collar choice is cleared on every front-neckline change.
            ' EnableCollarStylesByNeckline further down then enables only the collars that the new
            ' neckline allows.
            ResetCollarOption()

            ' Each group is re-enabled only while its own gbSet... flag is False. When this
            ' routine is reached from inside, for example, SetCollarStyles, the collar group is
            ' not rebuilt in the middle of that routine's work.
            If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
            If Not gbSetBackClosure Then EnableBackClosuresByStyle()
            If Not gbSetBackNeck Then EnableBackNecklinesByStyle()
            If Not gbSetFrontDarts Then EnableFrontDartsByStyle()
            If Not gbSetBackDarts Then EnableBackDartsByStyle()
            If Not gbSetCollars Then EnableCollarStylesByNeckline()
            ' Hem shape enabling is skipped entirely for giGarmentType 5, even when gbSetHemShape
            ' is False.
            If Not gbSetHemShape And giGarmentType <> 5 Then EnableHemShapeByStyle()
            If Not gbSetHemTreatment Then EnableHemlineTreatmentByStyle()

            ' Front yoke availability. Necklines 1, 4, 7 and 21 enable the checkbox for the five
            ' listed styles. The necklines in the second list enable it for those styles only when
            ' YokeStyle is 2 or 3. Every other neckline turns FYoke off and unchecks the box. For
            ' listed necklines with a style outside the five names, chkFYoke is not touched here.
            Select Case udtStyle.FNeckline
                Case 1, 4, 7, 21
                    Select Case udtStyleText.UStyle
                        Case "Classic", "Sleeveless", "Tee Shirt", "Dolman", "Sundress"
                            chkFYoke.Enabled = True
                    End Select
                Case 2, 3, 5, 6, 15, 16, 17, 19, 26, 27, 28
                    Select Case udtStyleText.UStyle
                        Case "Classic", "Sleeveless", "Tee Shirt", "Dolman", "Sundress"
                            If udtStyle.YokeStyle = 2 Or udtStyle.YokeStyle = 3 Then chkFYoke.Enabled = True
                    End Select
                Case Else
                    udtStyle.FYoke = False
                    chkFYoke.Checked = False
            End Select

            ' Values that particular front necklines force. Some set the back neckline (21→17, 4
            ' or 17→4, 15→11, 7→10, 22→16, 23→13). Others set both front closures together with
            ' their text (29, 30, 13, 14), or pick a collar (11, 12). The cases marked Do nothing,
            ' and any value not listed, leave the style as it is.
            Select Case udtStyle.FNeckline
                Case 21
                    udtStyle.BNeckline = 17
                ' Upper and lower closure are both set to 11 with the text "Vee Front". This is
                ' the partner value that the closure check above requires for neckline 29. The
                ' depth, width and hem-depth combos are also enabled.
                Case 29
                    udtStyle.UClosure = 11
                    udtStyle.LClosure = 11

                    udtStyleText.UClosure = "Vee Front"
                    udtStyleText.LClosure = "Vee Front"
                    cmbFNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbFHemDepth.Enabled = True
                Case 30
                    udtStyle.UClosure = 12
                    udtStyle.LClosure = 12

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
                ' Neckline 11 keeps collar 28 if it is already chosen. Otherwise it selects collar
                ' 26 ("Notched") and checks the button whose index equals that collar value. This
                ' matches the 26-or-28 rule in EnableCollarStylesByNeckline and SetCollarStyles.
                Case 11
                    If udtStyle.CollarStyle <> 28 Then
                        udtStyle.CollarStyle = 26
                        udtStyleText.CollarStyle = "Notched"
                        CollarBtns(udtStyle.CollarStyle).Checked = True
                    End If
                ' Neckline 12 always forces collar 27 ("Shawl"). Unlike the case above, it does
                ' not check the collar button here.
                Case 12
                    udtStyle.CollarStyle = 27
                    udtStyleText.CollarStyle = "Shawl"
                Case 34, 35
                    cmbCollar.Enabled = True
                Case 13
                    udtStyle.UClosure = 13
                    udtStyleText.UClosure = "Surplice"
                    udtStyle.LClosure = 13
                    udtStyleText.LClosure = "Surplice"
                Case 14
                    udtStyle.UClosure = 14
                    udtStyleText.UClosure = "Band"
                    udtStyle.LClosure = 14
                    udtStyleText.LClosure = "Band"
                Case 22
                    udtStyle.BNeckline = 16
                Case 23
                    udtStyle.BNeckline = 13

                Case 5
                    'Do nothing

                Case 6
                    'Do nothing

                Case 8
                    'Do nothing

                Case 9
                    'Do nothing

                Case 10
                    'Do nothing

                Case 16
                    'Do nothing

                Case 18
                    'Do nothing

                Case 19
                    'Do nothing

                Case 20
                    'Do nothing

                Case 31
                    'Do nothing

                Case 32
                    'Do nothing

                Case 33
                    'Do nothing

            End Select

            ' These run after every forced change above, so that collar width, front depth, neck
            ' shape and the neckline combos reflect the final FNeckline. For example, neckline 22
            ' ends with neck width 0 in EnableNecklineCombos.
            ChangeCollarWidth()
            ChangeFrontNeckDepth()

            EnableNeckShape()

            EnableNecklineCombos()
            gbSetFrontNeck = False

        Catch ex As Exception
            ' Reflection supplies the current method's name so that GeneralError can report where
            ' the exception arose.
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies back-neckline rules to back closures and the back yoke, then re-runs the back
    ''' closure and back dart enabling unless their own routines are active. It finishes by
    ''' recalculating back neck depth and the neckline combos. gbSetBackNeck is held True
    ''' throughout, so SetFrontNeckStyles and others skip EnableBackNecklinesByStyle while it runs.
    ''' </summary>
    Friend Sub SetBackNeckStyles()
        Try

            gbSetBackNeck = True

            ' Back neckline 1 enables closures by style. Necklines 2, 3, 5 and 6 do the same but
            ' then disable closure buttons 2 and 4, resetting a current closure of 2 or 4.
            ' Necklines 7 and 14 disable all back closures. The disables have to follow
            ' EnableBackClosuresByStyle, which would otherwise switch those buttons back on.
            Select Case udtStyle.BNeckline
                Case 1
                    EnableBackClosuresByStyle()
                Case 2, 3, 5, 6
                    EnableBackClosuresByStyle()
                    BClosureBtns(4).Enabled = False
                    BClosureBtns(2).Enabled = False
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()
                    End Select
                Case 7, 14
                    EnableBackClosures(False)
                Case 4
                    'No action
            End Select

            ' Back necklines 7 and 14 exclude a back yoke, so the checkbox is disabled and BYoke
            ' is cleared in both the control and the record. Every other value lets
            ' EnableYokesByStyle decide.
            Select Case udtStyle.BNeckline
                Case 7, 14
                    chkBYoke.Enabled = False
                    chkBYoke.Checked = False
                    udtStyle.BYoke = False
                Case Else
                    EnableYokesByStyle()
            End Select

            If Not gbSetBackClosure Then EnableBackClosuresByStyle()
            If Not gbSetBackDarts Then EnableBackDartsByStyle()
            ChangeBackNeckDepth()
            EnableNecklineCombos()
            gbSetBackNeck = False

        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Decides which front neckline buttons the current style allows. Most style cases enable the
    ''' full set through EnableFrontNecklines(True), unless a front yoke is present. Each case then
    ''' disables its excluded buttons and resets the selection if it is one of the listed values. A
    ''' yoke, handled after the style cases, overrides the result with the short list that its seam
    ''' style permits.
    ''' </summary>
    Friend Sub EnableFrontNecklinesByStyle()
        Try
            ' A stored neck width above 2 is replaced by the default before display. The shown
            ' value is the setting times udtGlobal.dUnits, rounded to udtGlobal.RoundUnits
            ' decimals. For example, if dUnits were 10 and RoundUnits 1, a width of 1.25 would
            ' show "12.5".
            If udtSetting.NeckWidth > 2 Then udtSetting.NeckWidth = udtDefault.NeckWidth
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Sweatshirt", "Tank"
                    ' With FDarts 1, these styles leave the front neckline buttons as they are.
                    ' Any other dart value enables the full set, unless FYoke is on, and updates
                    ' the neck shape.
                    Select Case udtStyle.FDarts
                        Case 1
                            '
                        Case Else
                            If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                            EnableNeckShape()
                    End Select
                Case "Box", "Peplum", "Crop Top", "Cropped", "Tail Coat"
                    Select Case udtStyle.FDarts
                        Case 1
                            '
                        Case Else
                            If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                            EnableNeckShape()

                    End Select
                    ' Button 8 is excluded for this group even when FDarts is 1, and a current
                    ' neckline of 8 is reset.
                    FNeckBtns(8).Enabled = False
                    If udtStyle.FNeckline = 8 Then ResetFrontNecklineOption()
                Case "Deco", "Ballerina", "Puzzle", "Bandeau", "Belted", "Dress Shirt", "Wrap", "Tie Top", "Bib Top", "Jeans", "Shrug", "Overalls", "Warm Up", "Hoodie", "Hooded Wrap"
                    EnableFrontNecklines(False)
                ' These styles lock the neckline buttons and force neck width to 1, redisplaying
                ' it with the same unit scaling as above.
                Case "Bolero Vest", "Bolero", "Scarf Wrap", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak"
                    EnableFrontNecklines(False)
                    udtSetting.NeckWidth = 1
                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Peasant locks the buttons and fixes front neck depth at 0.5 before display.
                Case "Peasant"
                    EnableFrontNecklines(False)
                    udtSetting.FNeckDepth = 0.5
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Ribbing Inset enables the set without checking FYoke. When a yoke is present,
                ' the yoke block after this Select disables everything again anyway.
                Case "Ribbing Inset"
                    EnableFrontNecklines(True)

                    FNeckBtns(11).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(8).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 13, 14, 29
                            ResetFrontNecklineOption()
                    End Select
                Case "Side Placket"
                    EnableFrontNecklines(True)
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(8).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 29
                            ResetFrontNecklineOption()
                    End Select
                Case "Weskit"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(8).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 13, 14, 29
                            ResetFrontNecklineOption()
                    End Select
                Case "Tie Front"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(29).Enabled = False
                    Select Case udtStyle.FNeckline
                        ' Tie Front also resets necklines 20, 22 and 23, which this case does not
                        ' disable.
                        Case 8, 13, 14, 20, 22, 23, 29, 30
                            ResetFrontNecklineOption()
                    End Select
                Case "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Caftan"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 8
                            ResetFrontNecklineOption()
                    End Select
                ' Pinafore excludes ten buttons. Its reset list matches exactly the buttons
                ' disabled here.
                Case "Pinafore"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(11).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(15).Enabled = False
                    FNeckBtns(19).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 8, 11, 12, 13, 14, 15, 19, 29, 30
                            ResetFrontNecklineOption()
                    End Select
                Case "Classic Vest"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(26).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case 4, 8, 13, 14, 29, 30
                            ResetFrontNecklineOption()
                    End Select

                Case "Pinafore Vest", "Formal Vest"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(26).Enabled = False
                    FNeckBtns(35).Enabled = False
                    FNeckBtns(34).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 8, 13, 14, 29, 30, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                Case "Cape"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(4).Enabled = False
                    FNeckBtns(8).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 4, 8
                            ResetFrontNecklineOption()
                    End Select
                ' Capelet starts from everything disabled and allows only 1, 2, 3, 5 and 6.
                ' EnableFrontNecklines(False) has already reset any selection other than 1 when
                ' gbLoadStyle is off and there is no front yoke.
                Case "Capelet"
                    'Sets the other option to False
                    EnableFrontNecklines(False)
                    FNeckBtns(1).Enabled = True
                    FNeckBtns(2).Enabled = True
                    FNeckBtns(3).Enabled = True
                    FNeckBtns(5).Enabled = True
                    FNeckBtns(6).Enabled = True
                ' EnableFrontNecklines(False) skips its reset for Sundress, so the reset happens
                ' here explicitly. The neckline is then forced to 22 with the text "Straight".
                Case "Sundress"
                    'Sets the other option to False
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                    udtStyle.FNeckline = 22
                    udtStyleText.FNeckline = "Straight"
                Case "Halter"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(11).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(35).Enabled = False
                    FNeckBtns(34).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(14).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 11, 12, 14, 34, 35
                            ResetFrontNecklineOption()
                    End Select
                Case "Dolman", "Kimono", "Jumper"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(8).Enabled = False
                    If udtStyle.FNeckline = 8 Then ResetFrontNecklineOption()
                ' Raglan enables a fixed list of ten buttons. The empty Case keeps a current
                ' neckline from that same list, and anything else, such as 4, is reset.
                Case "Raglan"
                    EnableFrontNecklines(False)
                    EnableNeckShape()
                    FNeckBtns(1).Enabled = True
                    FNeckBtns(21).Enabled = True
                    FNeckBtns(3).Enabled = True
                    FNeckBtns(2).Enabled = True
                    FNeckBtns(16).Enabled = True
                    FNeckBtns(6).Enabled = True
                    FNeckBtns(5).Enabled = True
                    FNeckBtns(9).Enabled = True
                    FNeckBtns(10).Enabled = True
                    FNeckBtns(18).Enabled = True

                    Select Case udtStyle.FNeckline
                        Case 1, 2, 3, 5, 6, 9, 10, 16, 18, 21

                        Case Else
                            ResetFrontNecklineOption()
                    End Select
                ' Leotard and Bodysuit exclude eight buttons, and the reset list covers exactly
                ' those eight values.
                Case "Leotard", "Bodysuit"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(11).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(27).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 11, 12, 13, 14, 27, 29, 30
                            ResetFrontNecklineOption()
                    End Select
                ' Skirted Leotard excludes sixteen buttons, and its reset list names the same
                ' sixteen values.
                Case "Skirted Leotard"
                    If Not udtStyle.FYoke Then EnableFrontNecklines(True)
                    FNeckBtns(28).Enabled = False
                    FNeckBtns(11).Enabled = False
                    FNeckBtns(8).Enabled = False
                    FNeckBtns(12).Enabled = False
                    FNeckBtns(13).Enabled = False
                    FNeckBtns(14).Enabled = False
                    FNeckBtns(27).Enabled = False
                    FNeckBtns(29).Enabled = False
                    FNeckBtns(30).Enabled = False
                    FNeckBtns(19).Enabled = False
                    FNeckBtns(18).Enabled = False
                    FNeckBtns(9).Enabled = False
                    FNeckBtns(10).Enabled = False
                    FNeckBtns(26).Enabled = False
                    FNeckBtns(34).Enabled = False
                    FNeckBtns(35).Enabled = False
                    Select Case udtStyle.FNeckline
                        Case 8, 9, 10, 11, 12, 13, 14, 18, 19, 26, 27, 28, 29, 30, 34, 35
                            ResetFrontNecklineOption()
                    End Select
            End Select

            'If it has a yoke, there's no way that NECKLINEs can be changed so the Neckline must be set to the 
            'appropriate one for the YokeSeamStyle.
            If udtStyle.FYoke = True Then
                ' A front yoke overrides every style case above. All buttons are disabled, then
                ' seam style 1 allows 1, 4 and 21; seam 2 allows 1, 3, 4, 17 and 28; seams 3 and 5
                ' allow eight values. A selection outside the list is reset. With any other
                ' YokeSeam, all buttons stay disabled and the selection is kept, because
                ' EnableFrontNecklines skips its reset when FYoke is True.
                EnableFrontNecklines(False)
                Select Case udtStyle.YokeSeam
                    Case 1
                        FNeckBtns(1).Enabled = True
                        FNeckBtns(21).Enabled = True
                        FNeckBtns(4).Enabled = True
                        Select Case udtStyle.FNeckline
                            Case 1, 4, 21
                                '
                            Case Else
                                ResetFrontNecklineOption()
                        End Select
                    Case 2
                        FNeckBtns(1).Enabled = True
                        FNeckBtns(28).Enabled = True
                        FNeckBtns(3).Enabled = True
                        FNeckBtns(4).Enabled = True
                        FNeckBtns(17).Enabled = True
                        Select Case udtStyle.FNeckline
                            Case 1, 3, 4, 17, 28
                                '
                            Case Else
                                ResetFrontNecklineOption()
                        End Select
                    Case 3, 5
                        FNeckBtns(1).Enabled = True
                        FNeckBtns(28).Enabled = True
                        FNeckBtns(21).Enabled = True
                        FNeckBtns(3).Enabled = True
                        FNeckBtns(4).Enabled = True
                        FNeckBtns(17).Enabled = True
                        FNeckBtns(6).Enabled = True
                        FNeckBtns(5).Enabled = True
                        Select Case udtStyle.FNeckline
                            Case 1, 3, 4, 5, 6, 17, 21, 28
                                '
                            Case Else
                                ResetFrontNecklineOption()
                        End Select
                End Select
            End If

            ' Depth and combos are recalculated after the yoke override, so they follow the final
            ' FNeckline.
            ChangeFrontNeckDepth()

            EnableNecklineCombos()

        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors here go to GeneralErrorNoDialog instead of GeneralError.
            GeneralErrorNoDialog(sMod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables back necklines from the style, then lets certain front necklines veto them. In the
    ''' first two style groups, front necklines 8, 21, 22, 23 and 34 leave the back buttons
    ''' untouched. In the first group, 35 only refreshes the neck shape, and a back yoke blocks
    ''' enabling. The third and fourth groups disable all back necklines. The last group enables
    ''' them but excludes 7 and 14.
    ''' </summary>
    Friend Sub EnableBackNecklinesByStyle()

        Try
            Select Case udtStyleText.UStyle
                Case "Classic", "Weskit", "Sleeveless", "Box", "Panel", "Tee Shirt", "Criss Cross", "Puzzle", "Deco"
                    Select Case udtStyle.FNeckline
                        Case 8, 21, 22, 23, 34

                        Case 35
                            EnableNeckShape()
                        Case Else
                            If Not udtStyle.BYoke Then EnableBackNecklines(True)
                    End Select
                Case "Peplum", "Crop Top", "Capelet", "Swing Cape", "Cropped", "Cape", "Tank", "Swing", "Tent", "Waistband", "Dolman", "Kimono", "Jumper", "Scarf Wrap", "Tail Coat"
                    Select Case udtStyle.FNeckline
                        Case 8, 21, 22, 23, 34

                        Case Else
                            EnableBackNecklines(True)
                    End Select
                Case "Ballerina", "Sundress", "Halter", "Layered Cape", "Pleated Shrug", "Petal Capelet"
                    EnableBackNecklines(False)
                Case "Cloak", "Bolero Vest", "Dress Shirt", "Raglan", "Peasant", "Wrap", "Tie Top", "Bib Top", "Jeans", "Bolero", "Shrug", "Overlapped Shrug", "Overalls", "Warm Up", "Hoodie", "Hooded Wrap", "Motorcycle", "Pinafore", "Formal Vest"
                    EnableBackNecklines(False)
                ' These styles enable back necklines but never allow 7 or 14. A current back
                ' neckline of 7 or 14 is reset.
                Case "Tie Front", "Casual Shirt", "Casual", "Caftan", "Classic Vest", "Oversized Shirt", "Leotard", "Skirted Leotard", "Bodysuit"
                    EnableBackNecklines(True)

                    BNeckBtns(14).Enabled = False
                    BNeckBtns(7).Enabled = False
                    Select Case udtStyle.BNeckline
                        Case 7, 14
                            ResetBackNecklineOption()
                    End Select
            End Select

            ' Front necklines 4, 12, 14, 17, 19, 34 and 35 disable the eight back buttons and
            ' reset the back choice. Front 21 disables the same buttons but does not reset, so the
            ' back neckline 17 paired with it elsewhere is kept.
            Select Case udtStyle.FNeckline
                Case 4, 12, 14, 17, 19, 34, 35
                    BNeckBtns(1).Enabled = False
                    BNeckBtns(2).Enabled = False
                    BNeckBtns(3).Enabled = False
                    BNeckBtns(5).Enabled = False
                    BNeckBtns(6).Enabled = False
                    BNeckBtns(4).Enabled = False
                    BNeckBtns(14).Enabled = False
                    BNeckBtns(7).Enabled = False
                    ResetBackNecklineOption()
                Case 21
                    BNeckBtns(1).Enabled = False
                    BNeckBtns(2).Enabled = False
                    BNeckBtns(3).Enabled = False
                    BNeckBtns(5).Enabled = False
                    BNeckBtns(6).Enabled = False
                    BNeckBtns(4).Enabled = False
                    BNeckBtns(14).Enabled = False
                    BNeckBtns(7).Enabled = False

            End Select

            EnableNeckShape()
            EnableNecklineCombos()
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sMod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets every front neckline button to bEnabled, except that Puzzle and Deco always keep 1, 4
    ''' and 21 available. EnableShoulderPlacketByStyle runs first. Buttons 7, 20, 23, 24 and 25 are
    ''' only handled in the Puzzle/Deco branch, so for other styles they keep whatever state they
    ''' already had.
    ''' </summary>
    Friend Sub EnableFrontNecklines(ByVal bEnabled As Boolean)
        Try

            EnableShoulderPlacketByStyle()

            Select Case udtStyleText.UStyle
                Case "Puzzle", "Deco"
                    FNeckBtns(1).Enabled = True
                    FNeckBtns(21).Enabled = True
                    FNeckBtns(4).Enabled = True
                    FNeckBtns(2).Enabled = bEnabled
                    FNeckBtns(3).Enabled = bEnabled
                    FNeckBtns(16).Enabled = bEnabled
                    FNeckBtns(17).Enabled = bEnabled
                    FNeckBtns(5).Enabled = bEnabled
                    FNeckBtns(6).Enabled = bEnabled
                    FNeckBtns(7).Enabled = bEnabled
                    FNeckBtns(8).Enabled = bEnabled
                    FNeckBtns(9).Enabled = bEnabled
                    FNeckBtns(10).Enabled = bEnabled
                    FNeckBtns(11).Enabled = bEnabled
                    FNeckBtns(12).Enabled = bEnabled
                    FNeckBtns(13).Enabled = bEnabled
                    FNeckBtns(14).Enabled = bEnabled
                    FNeckBtns(15).Enabled = bEnabled
                    FNeckBtns(24).Enabled = bEnabled
                    FNeckBtns(25).Enabled = bEnabled
                    FNeckBtns(26).Enabled = bEnabled
                    FNeckBtns(27).Enabled = bEnabled
                    FNeckBtns(28).Enabled = bEnabled
                    FNeckBtns(29).Enabled = bEnabled
                    FNeckBtns(30).Enabled = bEnabled
                    FNeckBtns(22).Enabled = bEnabled
                    FNeckBtns(20).Enabled = bEnabled
                    FNeckBtns(23).Enabled = bEnabled
                    FNeckBtns(18).Enabled = bEnabled
                    FNeckBtns(19).Enabled = bEnabled
                    FNeckBtns(34).Enabled = bEnabled
                    FNeckBtns(35).Enabled = bEnabled

                    ' For Puzzle and Deco, any neckline other than 1, 4 or 21 is reset whatever
                    ' the value of bEnabled or gbLoadStyle, even when the other buttons have just
                    ' been enabled.
                    Select Case udtStyle.FNeckline
                        Case 1, 4, 21
                            '
                        Case Else
                            ResetFrontNecklineOption()
                    End Select
                Case Else
                    FNeckBtns(1).Enabled = bEnabled
                    FNeckBtns(21).Enabled = bEnabled
                    FNeckBtns(28).Enabled = bEnabled
                    FNeckBtns(2).Enabled = bEnabled
                    FNeckBtns(3).Enabled = bEnabled
                    FNeckBtns(16).Enabled = bEnabled
                    FNeckBtns(4).Enabled = bEnabled
                    FNeckBtns(17).Enabled = bEnabled
                    FNeckBtns(5).Enabled = bEnabled
                    FNeckBtns(6).Enabled = bEnabled
                    FNeckBtns(8).Enabled = bEnabled
                    FNeckBtns(9).Enabled = bEnabled
                    FNeckBtns(10).Enabled = bEnabled
                    FNeckBtns(11).Enabled = bEnabled
                    FNeckBtns(12).Enabled = bEnabled
                    FNeckBtns(13).Enabled = bEnabled
                    FNeckBtns(14).Enabled = bEnabled
                    FNeckBtns(15).Enabled = bEnabled
                    FNeckBtns(26).Enabled = bEnabled
                    FNeckBtns(27).Enabled = bEnabled
                    FNeckBtns(29).Enabled = bEnabled
                    FNeckBtns(30).Enabled = bEnabled
                    FNeckBtns(22).Enabled = bEnabled
                    FNeckBtns(18).Enabled = bEnabled
                    FNeckBtns(19).Enabled = bEnabled
                    FNeckBtns(34).Enabled = bEnabled
                    FNeckBtns(35).Enabled = bEnabled
            End Select

            ' Only when disabling, with gbLoadStyle off and no front yoke: a neckline other than 1
            ' is reset, except for Puzzle and Sundress. Sundress picks its own neckline in
            ' EnableFrontNecklinesByStyle. Neckline 1 survives because callers such as Capelet and
            ' the yoke seams re-enable it.
            If bEnabled = False And Not gbLoadStyle Then
                If udtStyle.FYoke = True Then
                Else
                    Select Case udtStyleText.UStyle
                        Case "Puzzle", "Sundress"
                            '
                        Case Else
                            If Not gbLoadStyle Then
                                If udtStyle.FNeckline <> 1 Then ResetFrontNecklineOption()
                            End If
                    End Select
                End If
            End If

            ' Combos are updated even when nothing was reset, because the enabled state of the
            ' buttons above can change without FNeckline changing.
            EnableNecklineCombos()

        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies bEnabled to the eight main back neckline buttons. When disabling outside a style
    ''' load, the back choice is reset unless one of these holds: the style is Sundress, the front
    ''' neckline is 7, 15, 22 or 23, or the pair is front 21 with back 17. Raglan then always has
    ''' back 1, 2, 3 and 6 available. A final front-neckline veto overrides both of these steps.
    ''' </summary>
    Friend Sub EnableBackNecklines(ByVal bEnabled As Boolean)

        Try
            BNeckBtns(1).Enabled = bEnabled
            BNeckBtns(2).Enabled = bEnabled
            BNeckBtns(3).Enabled = bEnabled
            BNeckBtns(5).Enabled = bEnabled
            BNeckBtns(6).Enabled = bEnabled
            BNeckBtns(4).Enabled = bEnabled
            BNeckBtns(14).Enabled = bEnabled
            BNeckBtns(7).Enabled = bEnabled
            If bEnabled = False And Not gbLoadStyle Then
                Select Case udtStyleText.UStyle
                    Case "Sundress"
                    Case Else
                        Select Case udtStyle.FNeckline
                            Case 7, 15, 22, 23
                            Case Else
                                If Not gbLoadStyle Then
                                    If udtStyle.FNeckline = 21 And udtStyle.BNeckline = 17 Then
                                        '
                                    Else
                                        ResetBackNecklineOption()
                                    End If
                                End If
                        End Select
                End Select
            End If

            Select Case udtStyleText.UStyle
                Case "Raglan"
                    BNeckBtns(1).Enabled = True
                    BNeckBtns(2).Enabled = True
                    BNeckBtns(3).Enabled = True
                    BNeckBtns(6).Enabled = True
            End Select


            ' For these front necklines, all back buttons including 8 and 9 are disabled and the
            ' back choice is reset, whatever bEnabled and gbLoadStyle are. Front 21, 22, 7, 15 and
            ' 23 are on this list, so the exemptions above do not keep their back neckline when
            ' this routine runs. The list also cancels the Raglan re-enable.
            Select Case udtStyle.FNeckline
                Case 4, 7, 11, 12, 14, 15, 17, 19, 21, 22, 23, 34, 35
                    bEnabled = False
                    BNeckBtns(1).Enabled = bEnabled
                    BNeckBtns(2).Enabled = bEnabled
                    BNeckBtns(3).Enabled = bEnabled
                    BNeckBtns(5).Enabled = bEnabled
                    BNeckBtns(6).Enabled = bEnabled
                    BNeckBtns(4).Enabled = bEnabled
                    BNeckBtns(14).Enabled = bEnabled
                    BNeckBtns(8).Enabled = bEnabled
                    BNeckBtns(9).Enabled = bEnabled
                    BNeckBtns(7).Enabled = bEnabled
                    ResetBackNecklineOption()
            End Select

            EnableNecklineCombos()

        Catch ex As Exception

            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMod, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Restricts front necklines to those allowed by the yoke seam style. It has no Try block, so
    ''' an exception reaches the caller. Every button is first disabled through
    ''' EnableFrontNecklines(False). Each allowed button then takes the value of udtStyle.FYoke, so
    ''' when no front yoke is set the allowed buttons stay disabled as well.
    ''' </summary>
    Friend Sub EnableNecklinesForYokes()
        EnableFrontNecklines(False)

        ' Seam 1 allows 1, 4 and 21. Seam 3 allows ten values. Seam 2 allows seven, including 16,
        ' which the yoke block in EnableFrontNecklinesByStyle does not allow for seam 2. Seam 5
        ' allows nine values but not 21. Seam 4 always resets, and other seam values change
        ' nothing here. In each list case, the empty branch keeps a current neckline from the
        ' allowed list, and anything else is reset.
        Select Case udtStyle.YokeSeam
            Case 1
                FNeckBtns(1).Enabled = udtStyle.FYoke
                FNeckBtns(4).Enabled = udtStyle.FYoke
                FNeckBtns(21).Enabled = udtStyle.FYoke

                Select Case udtStyle.FNeckline
                    Case 1, 4, 21

                    Case Else
                        ResetFrontNecklineOption()
                End Select

            Case 3
                FNeckBtns(1).Enabled = udtStyle.FYoke
                FNeckBtns(28).Enabled = udtStyle.FYoke
                FNeckBtns(2).Enabled = udtStyle.FYoke
                FNeckBtns(21).Enabled = udtStyle.FYoke
                FNeckBtns(16).Enabled = udtStyle.FYoke
                FNeckBtns(6).Enabled = udtStyle.FYoke
                FNeckBtns(4).Enabled = udtStyle.FYoke
                FNeckBtns(3).Enabled = udtStyle.FYoke
                FNeckBtns(5).Enabled = udtStyle.FYoke
                FNeckBtns(17).Enabled = udtStyle.FYoke

                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 4, 5, 6, _
                    16, 17, 21, 28
                    Case Else
                        ResetFrontNecklineOption()
                End Select

            Case 2
                FNeckBtns(1).Enabled = udtStyle.FYoke
                FNeckBtns(4).Enabled = udtStyle.FYoke
                FNeckBtns(21).Enabled = udtStyle.FYoke
                FNeckBtns(3).Enabled = udtStyle.FYoke
                FNeckBtns(16).Enabled = udtStyle.FYoke
                FNeckBtns(17).Enabled = udtStyle.FYoke
                FNeckBtns(28).Enabled = udtStyle.FYoke

                Select Case udtStyle.FNeckline
                    Case 1, 3, 4, 16, 17, _
                    21, 28
                    Case Else
                        ResetFrontNecklineOption()
                End Select
            Case 5
                FNeckBtns(5).Enabled = udtStyle.FYoke
                FNeckBtns(16).Enabled = udtStyle.FYoke
                FNeckBtns(2).Enabled = udtStyle.FYoke
                FNeckBtns(4).Enabled = udtStyle.FYoke
                FNeckBtns(3).Enabled = udtStyle.FYoke
                FNeckBtns(17).Enabled = udtStyle.FYoke
                FNeckBtns(28).Enabled = udtStyle.FYoke
                FNeckBtns(6).Enabled = udtStyle.FYoke
                FNeckBtns(1).Enabled = udtStyle.FYoke

                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 4, 5, 6, _
                    16, 17, 28
                        '
                    Case Else
                        ResetFrontNecklineOption()
                End Select
            Case 4
                ResetFrontNecklineOption()
        End Select


        ' A back yoke excludes back necklines 7 and 14 and resets them if selected, the same rule
        ' SetBackNeckStyles applies to the yoke checkbox from the neckline side.
        If udtStyle.BYoke = True Then
            BNeckBtns(14).Enabled = False
            BNeckBtns(7).Enabled = False
            Select Case udtStyle.BNeckline
                Case 7, 14
                    ResetBackNecklineOption()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Prepares the collar tab. Listed styles have every collar disabled. Other styles get the
    ''' collars their neckline allows, unless SetCollarStyles is already running. Lining options are
    ''' refreshed for giGarmentType 4, and a zero collar width is defaulted to 2 before display.
    ''' SetCollarStyles runs last, so it works on the button state this routine has just set.
    ''' </summary>
    Friend Sub EnableCollarsTab()
        Select Case udtStyleText.UStyle
            Case "Bolero", "Shrug", "Hoodie", "Hooded Wrap", "Scarf Wrap", "Pinafore", "Pinafore Vest", _
            "Bolero Vest", "Sundress", "Peasant", "Halter", "Tie Top", "Bib Top", "Formal Vest", "Ballerina", "Crossover Wrap", "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet", "Cloak"
                EnableCollarStyles(False)
            Case Else
                If Not gbSetCollars Then EnableCollarStylesByNeckline()
        End Select
        If giGarmentType = 4 Then SetLiningOptions()

        If udtSetting.CollarWidth = 0 Then udtSetting.CollarWidth = 2
        cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        SetCollarStyles()

    End Sub

    ''' <summary>
    ''' Sets collar buttons 0 through 41 to bEnabled. Collar values above 41 that SetCollarStyles
    ''' handles (42 to 45) are not touched here.
    ''' </summary>
    Friend Sub EnableCollarStyles(ByVal bEnabled As Boolean)

        Try

            CollarBtns(0).Enabled = bEnabled
            CollarBtns(38).Enabled = bEnabled
            CollarBtns(1).Enabled = bEnabled
            CollarBtns(2).Enabled = bEnabled
            CollarBtns(3).Enabled = bEnabled
            CollarBtns(4).Enabled = bEnabled
            CollarBtns(5).Enabled = bEnabled
            CollarBtns(6).Enabled = bEnabled
            CollarBtns(37).Enabled = bEnabled
            CollarBtns(7).Enabled = bEnabled
            CollarBtns(8).Enabled = bEnabled
            CollarBtns(9).Enabled = bEnabled
            CollarBtns(41).Enabled = bEnabled
            CollarBtns(10).Enabled = bEnabled
            CollarBtns(11).Enabled = bEnabled
            CollarBtns(40).Enabled = bEnabled

            CollarBtns(12).Enabled = bEnabled
            CollarBtns(13).Enabled = bEnabled
            CollarBtns(14).Enabled = bEnabled
            CollarBtns(15).Enabled = bEnabled
            CollarBtns(16).Enabled = bEnabled
            CollarBtns(17).Enabled = bEnabled
            CollarBtns(39).Enabled = bEnabled
            CollarBtns(18).Enabled = bEnabled
            CollarBtns(19).Enabled = bEnabled
            CollarBtns(20).Enabled = bEnabled
            CollarBtns(21).Enabled = bEnabled
            CollarBtns(22).Enabled = bEnabled
            CollarBtns(23).Enabled = bEnabled
            CollarBtns(24).Enabled = bEnabled
            CollarBtns(25).Enabled = bEnabled

            CollarBtns(26).Enabled = bEnabled
            CollarBtns(27).Enabled = bEnabled
            CollarBtns(28).Enabled = bEnabled
            CollarBtns(31).Enabled = bEnabled
            CollarBtns(29).Enabled = bEnabled
            CollarBtns(30).Enabled = bEnabled
            CollarBtns(32).Enabled = bEnabled
            CollarBtns(33).Enabled = bEnabled
            CollarBtns(34).Enabled = bEnabled
            CollarBtns(35).Enabled = bEnabled
            CollarBtns(36).Enabled = bEnabled

        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sMod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Starts from all collars disabled, then enables only those allowed by the current necklines
    ''' and closures. Back necklines 2, 3, 5 and 6, and back closures 2 and 4, leave every collar
    ''' disabled and reset any non-zero collar before exiting early. SetCollarStyles applies the
    ''' reverse rule when a collar is present. Otherwise the front neckline picks the allowed
    ''' buttons, and closure and garment-type rules after the Select disable some of them again.
    ''' </summary>
    Friend Sub EnableCollarStylesByNeckline()

        Try

            EnableCollarStyles(False)
            Select Case udtStyle.BNeckline
                Case 2, 3, 5, 6
                    If udtStyle.CollarStyle <> 0 Then ResetCollarOption()
                    Exit Sub
            End Select


            Select Case udtStyle.BClosure
                Case 2, 4
                    If udtStyle.CollarStyle <> 0 Then ResetCollarOption()
                    Exit Sub

                Case Else

                    Select Case udtStyle.FNeckline
                        ' Front 21 also forces back neckline 17 here, like SetFrontNeckStyles.
                        ' Extra collars are offered only with UClosure 0 or 5, and a collar
                        ' outside 0, 9, 23, 29, 38 and 40 is reset.
                        Case 21
                            udtStyle.BNeckline = 17
                            CollarBtns(0).Enabled = True
                            CollarBtns(38).Enabled = True
                            CollarBtns(29).Enabled = True
                            If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                                CollarBtns(9).Enabled = True
                                CollarBtns(40).Enabled = True
                                CollarBtns(11).Enabled = True
                                CollarBtns(29).Enabled = True
                                CollarBtns(23).Enabled = True
                                CollarBtns(41).Enabled = True
                            End If

                            Select Case udtStyle.CollarStyle
                                Case 0, 9, 23, 29, 38, 40

                                Case Else
                                    ResetCollarOption()
                            End Select

                        ' Front 1 enables a broad set. Only the collars in the reset list (18–21,
                        ' 24–28, 33, 34) are cleared, and any other current value is kept.
                        Case 1
                            CollarBtns(0).Enabled = True
                            CollarBtns(38).Enabled = True
                            CollarBtns(40).Enabled = True
                            CollarBtns(1).Enabled = True
                            CollarBtns(2).Enabled = True
                            CollarBtns(4).Enabled = True
                            CollarBtns(5).Enabled = True
                            CollarBtns(6).Enabled = True
                            CollarBtns(7).Enabled = True
                            CollarBtns(8).Enabled = True
                            CollarBtns(9).Enabled = True
                            CollarBtns(41).Enabled = True
                            CollarBtns(10).Enabled = True
                            CollarBtns(11).Enabled = True
                            CollarBtns(12).Enabled = True
                            CollarBtns(13).Enabled = True
                            CollarBtns(14).Enabled = True
                            CollarBtns(15).Enabled = True
                            CollarBtns(23).Enabled = True
                            CollarBtns(16).Enabled = True
                            CollarBtns(17).Enabled = True
                            CollarBtns(39).Enabled = True
                            CollarBtns(29).Enabled = True
                            CollarBtns(30).Enabled = True
                            CollarBtns(32).Enabled = True
                            CollarBtns(35).Enabled = True
                            CollarBtns(36).Enabled = True
                            CollarBtns(22).Enabled = True
                            CollarBtns(37).Enabled = True
                            If udtStyle.UClosure = 0 Then CollarBtns(11).Enabled = True
                            Select Case udtStyle.CollarStyle
                                Case 18, 19, 20, 21, 24, 25, 26, 27, 28, 33, 34
                                    ResetCollarOption()
                            End Select

                        ' Front 28 resets the listed collars, including 5, even though it enables
                        ' most others. The empty cases for 22 to 32 keep those values.
                        Case 28
                            CollarBtns(1).Enabled = True
                            CollarBtns(2).Enabled = True
                            CollarBtns(4).Enabled = True
                            CollarBtns(6).Enabled = True
                            CollarBtns(7).Enabled = True
                            CollarBtns(8).Enabled = True
                            CollarBtns(12).Enabled = True
                            CollarBtns(30).Enabled = True
                            CollarBtns(35).Enabled = True
                            CollarBtns(36).Enabled = True
                            CollarBtns(22).Enabled = True
                            CollarBtns(37).Enabled = True
                            CollarBtns(10).Enabled = True
                            CollarBtns(32).Enabled = True
                            Select Case udtStyle.CollarStyle
                                Case 5, 18, 19, 20, 21, 24, 25, 26, 27, 28, 33, 34
                                    ResetCollarOption()
                                Case 22
                                Case 23
                                Case 29
                                Case 30
                                Case 31
                                Case 32
                            End Select

                        ' Front 3 and 16 add collars 31 and 40 only when UClosure is 0 or 5. The
                        ' kept list does not include 31 or 40, so with those selected the collar
                        ' is reset.
                        Case 3, 16
                            CollarBtns(0).Enabled = True
                            CollarBtns(38).Enabled = True
                            CollarBtns(18).Enabled = True
                            CollarBtns(19).Enabled = True
                            CollarBtns(20).Enabled = True
                            CollarBtns(21).Enabled = True
                            CollarBtns(33).Enabled = True
                            CollarBtns(22).Enabled = True
                            CollarBtns(29).Enabled = True
                            CollarBtns(3).Enabled = True
                            CollarBtns(1).Enabled = True
                            CollarBtns(2).Enabled = True
                            CollarBtns(4).Enabled = True
                            CollarBtns(6).Enabled = True
                            CollarBtns(7).Enabled = True
                            CollarBtns(36).Enabled = True
                            Select Case udtStyle.UClosure
                                Case 0, 5
                                    CollarBtns(31).Enabled = True
                                    CollarBtns(40).Enabled = True
                            End Select

                            Select Case udtStyle.CollarStyle
                                Case 0, 1, 2, 3, 4, 6, 18, 19, 20, 21, 22, 23, 29, 33, 36, 38

                                Case Else
                                    ResetCollarOption()
                            End Select

                        ' Front 2 offers only collars 24, 29 and 38 (plus "no collar" via the kept
                        ' list), and any other choice is reset.
                        Case 2
                            CollarBtns(38).Enabled = True
                            CollarBtns(24).Enabled = True
                            CollarBtns(29).Enabled = True
                            Select Case udtStyle.CollarStyle
                                Case 24, 29, 38, 40

                                Case Else
                                    ResetCollarOption()
                            End Select

                        Case 4
                            CollarBtns(0).Enabled = True
                            CollarBtns(34).Enabled = True
                            CollarBtns(38).Enabled = True
                            Select Case udtStyle.CollarStyle
                                Case 0, 34, 38

                                Case Else
                                    ResetCollarOption()
                            End Select

                        Case 17
                            CollarBtns(0).Enabled = True
                            CollarBtns(34).Enabled = True
                            Select Case udtStyle.CollarStyle
                                Case 0, 34

                                Case Else
                                    ResetCollarOption()
                            End Select

                        ' For these front necklines every collar stays disabled, but no reset is
                        ' made, so an existing collar choice is kept.
                        Case 5, 7, 8, 13, 14, 26, 27, 29

                        Case 30
                            CollarBtns(0).Enabled = True
                            CollarBtns(1).Enabled = True
                            CollarBtns(2).Enabled = True
                            CollarBtns(4).Enabled = True
                            CollarBtns(5).Enabled = True
                            CollarBtns(6).Enabled = True
                            CollarBtns(37).Enabled = True
                            CollarBtns(16).Enabled = True
                            CollarBtns(39).Enabled = True
                            CollarBtns(17).Enabled = True
                            CollarBtns(36).Enabled = True
                            CollarBtns(13).Enabled = True
                            CollarBtns(14).Enabled = True
                            CollarBtns(30).Enabled = True
                            CollarBtns(35).Enabled = True
                            CollarBtns(8).Enabled = True
                            Select Case udtStyle.CollarStyle
                                Case 0, 1, 2, 4, 5, 6, 8, 13, 14, 16, 17, 30, 35, 36, 37, 39

                                Case Else
                                    ResetCollarOption()
                            End Select

                        ' Front 6 enables collars 0 and 25 and performs no reset.
                        Case 6
                            CollarBtns(0).Enabled = True
                            CollarBtns(25).Enabled = True

                        Case 9, 10, 18
                            CollarBtns(1).Enabled = True
                            CollarBtns(2).Enabled = True
                            CollarBtns(4).Enabled = True
                            CollarBtns(5).Enabled = True
                            CollarBtns(6).Enabled = True
                            CollarBtns(7).Enabled = True
                            CollarBtns(8).Enabled = True
                            CollarBtns(12).Enabled = True
                            CollarBtns(16).Enabled = True
                            CollarBtns(17).Enabled = True
                            CollarBtns(39).Enabled = True
                            CollarBtns(30).Enabled = True
                            CollarBtns(35).Enabled = True
                            CollarBtns(36).Enabled = True
                            CollarBtns(37).Enabled = True
                            CollarBtns(41).Enabled = True
                            Select Case udtStyle.CollarStyle
                                Case 3, 9, 10, 11, 13, 14, 15, 18, 19, 20, 21, 23, 24, 25, 26, 27, 28, 29, 32, 33, 34
                                    ResetCollarOption()
                            End Select

                        Case 34, 35
                            cmbCollar.Enabled = True

                        ' The lapel neckline allows collars 26 and 28, except that Raglan never
                        ' gets 28. Formal Vest locks lapel style 1 ("Traditional") and disables
                        ' the other lapel buttons. Other styles get the lapel and roll buttons. A
                        ' collar other than 26 or 28 is reset, which mirrors the FNeckline 11
                        ' check in SetCollarStyles.
                        Case 11
                            CollarBtns(26).Enabled = True
                            If udtStyleText.UStyle <> "Raglan" Then CollarBtns(28).Enabled = True
                            Select Case udtStyleText.UStyle
                                Case "Formal Vest"
                                    LapelBtns(1).Enabled = False
                                    LapelBtns(2).Enabled = False
                                    LapelBtns(3).Enabled = False
                                    udtStyle.LapelStyle = 1
                                    udtStyleText.LapelStyle = "Traditional"
                                    LapelBtns(udtStyle.LapelStyle).Checked = True

                                Case Else
                                    LapelBtns(1).Enabled = True
                                    LapelBtns(2).Enabled = True
                                    LapelBtns(3).Enabled = True
                                    CollarRollBtns(1).Enabled = True
                                    CollarRollBtns(2).Enabled = True
                                    CollarRollBtns(3).Enabled = True
                                    CollarRollBtns(4).Enabled = True
                            End Select

                            CollarBtns(26).Enabled = True
                            LapelShapeBtns(1).Enabled = True
                            LapelShapeBtns(2).Enabled = True
                            CollarNotchBtns(1).Enabled = True
                            CollarNotchBtns(2).Enabled = True

                            If udtStyle.CollarStyle <> 26 And udtStyle.CollarStyle <> 28 Then ResetCollarOption()

                        ' The shawl neckline always forces collar 27 ("Shawl") and checks its
                        ' button. Roll options are withheld for Formal Vest.
                        Case 12
                            udtStyle.CollarStyle = 27
                            udtStyleText.CollarStyle = "Shawl"
                            CollarBtns(udtStyle.CollarStyle).Checked = True
                            Select Case udtStyleText.UStyle
                                Case "Formal Vest"

                                Case Else
                                    CollarRollBtns(1).Enabled = True
                                    CollarRollBtns(2).Enabled = True
                                    CollarRollBtns(3).Enabled = True
                                    CollarRollBtns(4).Enabled = True
                            End Select
                    End Select

                    ' These rules run after whichever neckline case matched, so they can disable
                    ' buttons that the case just enabled.
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            CollarBtns(38).Enabled = False
                    End Select

                    ' Garment type 5, or any front closure other than 0, removes collars 9, 11 and
                    ' 40. The check at the end of this block repeats the same rule and also
                    ' removes collar 3.
                    If giGarmentType = 5 Or udtStyle.UClosure <> 0 Then
                        CollarBtns(11).Enabled = False
                        CollarBtns(40).Enabled = False
                        CollarBtns(9).Enabled = False
                    End If

                    ' Front closures 7 and 8 remove a further seventeen collars. A collar outside
                    ' the kept list is reset; the kept list also includes 42 and 43, which no
                    ' button here controls.
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            CollarBtns(4).Enabled = False
                            CollarBtns(6).Enabled = False
                            CollarBtns(30).Enabled = False
                            CollarBtns(35).Enabled = False
                            CollarBtns(9).Enabled = False
                            CollarBtns(41).Enabled = False
                            CollarBtns(11).Enabled = False
                            CollarBtns(32).Enabled = False
                            CollarBtns(29).Enabled = False
                            CollarBtns(8).Enabled = False
                            CollarBtns(16).Enabled = False
                            CollarBtns(17).Enabled = False
                            CollarBtns(39).Enabled = False
                            CollarBtns(13).Enabled = False
                            CollarBtns(14).Enabled = False
                            CollarBtns(15).Enabled = False
                            CollarBtns(10).Enabled = False

                            Select Case udtStyle.CollarStyle
                                Case 1, 2, 4, 5, 6, 7, 12, 22, 30, 35, 36, 37, 38, 42, 43

                                Case Else
                                    ResetCollarOption()
                            End Select
                    End Select

                    If giGarmentType = 5 Or udtStyle.UClosure <> 0 Then
                        CollarBtns(11).Enabled = False
                        CollarBtns(40).Enabled = False
                        CollarBtns(9).Enabled = False
                        CollarBtns(3).Enabled = False
                    End If
            End Select

        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the chosen collar to the rest of the style. gbSetCollars is held True so that
    ''' routines checking it skip EnableCollarStylesByNeckline. After refreshing closures, all
    ''' collar sub-settings are cleared, and then each collar value enables only the controls it
    ''' uses. Lapel and shawl collars force their front neckline. Finally, any collar blocks back
    ''' necklines and back closures 2 and 4.
    ''' </summary>
    Friend Sub SetCollarStyles()
        Dim bLapel As Boolean = False
        Try
            gbSetCollars = True

            If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
            If Not gbSetBackClosure Then EnableBackClosuresByStyle()

            ' Clears every collar sub-control and the band flag before the per-collar cases switch
            ' on what they need. Because of this order, case 42 can set CollarBand True again
            ' afterwards.
            EnableCollarSettings(False)

            ChangeCollarWidth()
            ChangeCollarBand()

            ' The reverse of the collar rules in EnableCollarStylesByNeckline: neckline 11 needs
            ' collar 26 or 28, and neckline 12 needs collar 27. Otherwise the neckline is reset
            ' and its depth recalculated.
            Select Case udtStyle.FNeckline
                Case 11
                    If udtStyle.CollarStyle <> 26 And udtStyle.CollarStyle <> 28 Then
                        ResetFrontNecklineOption()
                        ChangeFrontNeckDepth()
                    End If
                Case 12
                    If udtStyle.CollarStyle <> 27 Then
                        ResetFrontNecklineOption()
                        ChangeFrontNeckDepth()
                    End If
                Case 14, 34, 35
                    cmbCollar.Enabled = True
                Case 13
                    'No action
            End Select

            ' Each collar value enables its own width, point, spread, band, notch and lapel
            ' controls. Several values also restrict front or back closures: they disable some
            ' closure buttons and reset a current closure that is no longer allowed.
            Select Case udtStyle.CollarStyle
                Case 4, 6, 8, 12, 35, 44
                    cmbCollar.Enabled = True
                Case 31
                    cmbCollar.Enabled = False
                Case 1
                    chkCollarBand.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    CollarStyleBtns(1).Enabled = True
                    CollarStyleBtns(2).Enabled = True
                    CollarStyleBtns(3).Enabled = True
                Case 2
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    chkCollarBand.Enabled = True
                Case 42
                    udtStyle.CollarBand = True
                    chkCollarBand.Checked = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    cmbCollarBandWidth.Enabled = True
                    cmbCollarBandHeight.Enabled = True
                Case 30, 43
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                ' These collars allow back closures but not 2 or 4, and they exclude front
                ' closures 7 and 8, resetting either one if it is selected.
                Case 13, 14, 15, 25, 34
                    EnableBackClosures(True)
                    cmbCollar.Enabled = True
                    BClosureBtns(4).Enabled = False
                    BClosureBtns(2).Enabled = False
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()
                    End Select
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            ResetFrontClosureOption()
                    End Select
                Case 32
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            ResetFrontClosureOption()
                    End Select
                ' Collar 33 disables all front closures and keeps only closure 17. Any other
                ' closure is reset.
                Case 33
                    EnableFrontClosures(False)
                    If udtStyle.UClosure <> 17 Then ResetFrontClosureOption()
                Case 36
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                    ' Collar 36 fixes collar spread at -2 and redisplays it with the unit scaling
                    ' used elsewhere.
                    udtSetting.CollarSpread = -2
                    cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                ' Collar 9 keeps only front closures 0 and 5. For giGarmentType 4 it forces lining
                ' 1 ("Facings Only") with the other lining buttons disabled, as collars 11, 40 and
                ' 45 also do.
                Case 9
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(5).Enabled = True

                    If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 5 Then ResetFrontClosureOption()
                    If giGarmentType = 4 Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                ' These collars drop front closures 2, 7 and 8 while leaving the others as they
                ' were.
                Case 18, 21, 22, 24, 29, 41
                    cmbCollar.Enabled = True
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 2, 7, 8
                            ResetFrontClosureOption()
                    End Select
                Case 5
                    cmbCollarBandWidth.Enabled = True
                    cmbCollarBandHeight.Enabled = True
                Case 7
                    cmbCollar.Enabled = True
                    chkCollarBand.Enabled = True
                ' Collar 37 is the opposite of collar 9: closures 0 and 5 are disabled, and reset
                ' if selected.
                Case 37
                    cmbCollar.Enabled = True
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then ResetFrontClosureOption()
                ' Collar 10 allows only front closures 1, 2, 3 and 17, and any other closure is
                ' reset.
                Case 10
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(3).Enabled = True
                    UClosureBtns(17).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 1, 2, 3, 17
                        Case Else
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True

                ' Collar 11 or 40 keeps only closure 0 and enables the button combo along with the
                ' collar controls.
                Case 11, 40
                    EnableFrontClosures(False)
                    If udtStyle.UClosure <> 0 Then ResetFrontClosureOption()
                    cmbButton.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    chkCollarBand.Enabled = True
                    If giGarmentType = 4 Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                Case 16, 39
                    EnableBackClosures(False)
                    cmbCollarBandHeight.Enabled = True
                    cmbCollarBandWidth.Enabled = True
                Case 17
                    EnableBackClosures(False)
                    cmbCollarBandHeight.Enabled = True
                Case 19
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(3).Enabled = True
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(5).Enabled = True
                    UClosureBtns(17).Enabled = True

                    Select Case udtStyle.UClosure
                        Case 2, 7, 8
                            ResetFrontClosureOption()
                    End Select
                ' Collar 20 enables closures 0 and 5, but only resets 1, 2, 3, 7 and 17. Other
                ' closure values are kept even though their buttons were disabled.
                Case 20
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(5).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 1, 2, 3, 7, 17
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                Case 45
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(5).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 0, 5
                            '
                        Case Else
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                    If giGarmentType = 4 Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                ' Collar 3 resets the front closure every time and leaves all closure buttons
                ' disabled.
                Case 3
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()
                    cmbCollar.Enabled = True

                ' Collar 26 forces the lapel neckline (11, "Lapel") and enables the notch and
                ' lapel combos. bLapel is False only for Formal Vest, which is locked to lapel
                ' style 1 with no roll or notch choices. Lapel shape buttons are enabled either
                ' way.
                Case 26
                    udtStyle.FNeckline = 11
                    udtStyleText.FNeckline = "Lapel"
                    FNeckBtns(udtStyle.FNeckline).Checked = True

                    ChangeFrontNeckDepth()
                    ChangeNotchDepth()
                    cmbCollar.Enabled = True
                    cmbNotchWidth.Enabled = True
                    cmbNotchDepth.Enabled = True
                    cmbNotchAngle.Enabled = True
                    cmbLapelWidth.Enabled = True
                    cmbLapelAngle.Enabled = True
                    cmbNotchPoint.Enabled = True

                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            bLapel = False
                            LapelBtns(1).Enabled = False
                            LapelBtns(2).Enabled = False
                            LapelBtns(3).Enabled = False
                            udtStyle.LapelStyle = 1
                            udtStyleText.LapelStyle = "Traditional"
                            LapelBtns(udtStyle.LapelStyle).Checked = True
                        Case Else
                            bLapel = True
                            LapelBtns(1).Enabled = True
                            LapelBtns(2).Enabled = True
                            LapelBtns(3).Enabled = True
                    End Select

                    CollarRollBtns(1).Enabled = bLapel
                    CollarRollBtns(2).Enabled = bLapel
                    CollarRollBtns(3).Enabled = bLapel
                    CollarRollBtns(4).Enabled = bLapel

                    CollarBtns(26).Enabled = True
                    LapelShapeBtns(1).Enabled = True
                    LapelShapeBtns(2).Enabled = True
                    CollarNotchBtns(1).Enabled = bLapel
                    CollarNotchBtns(2).Enabled = bLapel

                ' Collar 27 forces the shawl neckline (12). Roll and shawl buttons depend on
                ' bLapel as above. ShawlType 3 adds the shawl-notch buttons, and ShawlType 2 or 3
                ' enables the notch width and depth combos and recalculates the notch depth.
                Case 27

                    udtStyle.FNeckline = 12
                    udtStyleText.FNeckline = "Shawl"
                    FNeckBtns(udtStyle.FNeckline).Checked = True

                    ChangeFrontNeckDepth()
                    cmbCollar.Enabled = True
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            bLapel = False
                        Case Else
                            bLapel = True
                    End Select

                    CollarRollBtns(1).Enabled = bLapel
                    CollarRollBtns(2).Enabled = bLapel
                    CollarRollBtns(3).Enabled = bLapel
                    CollarRollBtns(4).Enabled = bLapel
                    CollarShawlBtns(1).Enabled = bLapel
                    CollarShawlBtns(2).Enabled = bLapel
                    CollarShawlBtns(3).Enabled = bLapel
                    CollarShawlBtns(4).Enabled = bLapel
                    If udtStyle.ShawlType = 3 Then
                        CollarShawlNotchBtns(1).Enabled = True
                        CollarShawlNotchBtns(2).Enabled = True
                        CollarShawlNotchBtns(3).Enabled = True
                    End If
                    If udtStyle.ShawlType = 2 Or udtStyle.ShawlType = 3 Then
                        cmbNotchWidth.Enabled = True
                        cmbNotchDepth.Enabled = True
                        ChangeNotchDepth()
                    End If

                ' Collar 28 also forces the lapel neckline. Lapel style 3 is never offered here,
                ' so a current style of 3 falls back to 1 ("Traditional"). Unlike collar 26, the
                ' notch buttons stay disabled.
                Case 28
                    udtStyle.FNeckline = 11
                    udtStyleText.FNeckline = "Lapel"
                    FNeckBtns(udtStyle.FNeckline).Checked = True

                    ChangeFrontNeckDepth()
                    cmbLapelWidth.Enabled = True
                    cmbLapelAngle.Enabled = True

                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            bLapel = False

                            LapelBtns(1).Enabled = True
                            LapelBtns(2).Enabled = False
                            udtStyle.LapelStyle = 1
                            udtStyleText.LapelStyle = "Traditional"
                            LapelBtns(udtStyle.LapelStyle).Checked = True
                        Case Else
                            bLapel = True
                            LapelBtns(1).Enabled = True
                            LapelBtns(2).Enabled = True
                    End Select
                    LapelBtns(3).Enabled = False
                    If udtStyle.LapelStyle = 3 Then
                        udtStyle.LapelStyle = 1
                        udtStyleText.LapelStyle = "Traditional"
                        LapelBtns(1).Checked = True
                    End If

                    CollarRollBtns(1).Enabled = bLapel
                    CollarRollBtns(2).Enabled = bLapel
                    CollarRollBtns(3).Enabled = bLapel
                    CollarRollBtns(4).Enabled = bLapel

                    CollarBtns(26).Enabled = True
                    LapelShapeBtns(1).Enabled = True
                    LapelShapeBtns(2).Enabled = True
                    CollarNotchBtns(1).Enabled = False
                    CollarNotchBtns(2).Enabled = False

            End Select


            ' Pleat options are refreshed only for garment types 2, 4 and 7.
            Select Case giGarmentType
                Case 2, 4, 7
                    EnablePleatsByStyle()
            End Select


            ' Any collar (a value above 0) disables and resets the back neckline and rules out
            ' back closures 2 and 4. This matches EnableCollarStylesByNeckline, which withholds
            ' all collars when those back options are set. With no collar, back necklines are
            ' re-enabled from the style.
            If udtStyle.CollarStyle > 0 Then
                EnableBackNecklines(False)
                ResetBackNecklineOption()
            Else
                EnableBackNecklinesByStyle()
            End If
            If udtStyle.CollarStyle > 0 Then
                BClosureBtns(4).Enabled = False
                BClosureBtns(2).Enabled = False
                If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then ResetBackClosureOption()
            End If
            gbSetCollars = False
        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every collar sub-control to bEnabled. It always unchecks the band and clears
    ''' udtStyle.CollarBand, even when bEnabled is True, so a caller that needs a band must set it
    ''' again afterwards.
    ''' </summary>
    Friend Sub EnableCollarSettings(ByVal bEnabled As Boolean)
        Try
            chkCollarBand.Enabled = bEnabled
            chkCollarBand.Checked = False
            udtStyle.CollarBand = False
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
            LapelBtns(1).Enabled = bEnabled
            LapelBtns(2).Enabled = bEnabled
            LapelBtns(3).Enabled = bEnabled
            LapelShapeBtns(1).Enabled = bEnabled
            LapelShapeBtns(2).Enabled = bEnabled

            CollarNotchBtns(1).Enabled = bEnabled
            CollarNotchBtns(2).Enabled = bEnabled

            cmbNotchWidth.Enabled = bEnabled
            cmbNotchDepth.Enabled = bEnabled
            cmbNotchAngle.Enabled = bEnabled
            cmbPeakDepth.Enabled = bEnabled
            cmbLapelWidth.Enabled = bEnabled
            cmbLapelAngle.Enabled = bEnabled

            cmbNotchPoint.Enabled = bEnabled

        Catch ex As Exception
            Dim sMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMod, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Lining buttons 1 and 2 stay available only when all of these hold: the style is in the first
    ''' list, the hem shape is 1 or 6, the front neckline is not 29, and both front and back
    ''' extensions are zero. That path leaves udtStyle.Lining unchanged. Every other path disables
    ''' them and forces lining 1 ("Facings Only"). For example, Classic with HemShape 6 and
    ''' CfExtension 0.5 ends up with facings only.
    ''' </summary>
    Friend Sub SetLiningOptions()
        Select Case udtStyleText.UStyle
            Case "Classic", "Box", "Panel", "Cropped", "Peplum", "Cape", "Capelet", "Dolman", "Kimono"
                Select Case udtStyle.HemShape
                    Case 1, 6
                        Select Case udtStyle.FNeckline
                            Case 29
                                LiningBtns(1).Enabled = False
                                LiningBtns(2).Enabled = False
                                udtStyle.Lining = 1
                                udtStyleText.Lining = "Facings Only"
                                LiningBtns(udtStyle.Lining).Checked = True

                            Case Else

                                If udtSetting.CfExtension <> 0 Or udtSetting.CbExtension <> 0 Then
                                    LiningBtns(1).Enabled = False
                                    LiningBtns(2).Enabled = False
                                    udtStyle.Lining = 1
                                    udtStyleText.Lining = "Facings Only"
                                    LiningBtns(udtStyle.Lining).Checked = True
                                Else
                                    LiningBtns(1).Enabled = True
                                    LiningBtns(2).Enabled = True
                                End If
                        End Select
                    Case Else
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                End Select
            Case Else
                LiningBtns(1).Enabled = False
                LiningBtns(2).Enabled = False

                udtStyle.Lining = 1
                udtStyleText.Lining = "Facings Only"
                LiningBtns(udtStyle.Lining).Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets the depth, width and neck-point combos in three layers, and later layers override
    ''' earlier ones. The front neckline sets the base state, and necklines 22 and 20 also zero the
    ''' neck width. Back necklines can only enable back depth, never disable it. Style lists then
    ''' override, and the last Select decides the final ResetNeckPoint argument by style whatever
    ''' was passed earlier.
    ''' </summary>
    Friend Sub EnableNecklineCombos()
        Select Case udtStyle.FNeckline
            Case 22
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = False
                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"
            Case 29
                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = True
                cmbNeckWidth.Enabled = True
            Case 14
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
            Case 13
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = True
            Case 20
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"
            Case 4, 7, 15, 23
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
            Case Else
                cmbFNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
        End Select

        ' Back depth is only ever enabled here. Disabling it happens in the style overrides below
        ' or elsewhere.
        Select Case udtStyle.BNeckline
            Case 1, 2, 3, 5, 6, 7, 14, 16
                cmbBNeckDepth.Enabled = True
        End Select

        Select Case udtStyleText.UStyle
            Case "Sundress"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False

            Case "Ballerina"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False

            Case "Infinity", "Bandeau", "Wrap", "Tie Top", "Bib Top", "Shrug", "Overalls", "Peasant", "Warm Up", "Hoodie", "Hooded Wrap", _
                "Bolero Vest", "Bolero", "Scarf Wrap", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
        End Select

        ' This decides the last ResetNeckPoint call. For example, FNeckline 22 with style Classic
        ' first calls ResetNeckPoint(False) and ends with ResetNeckPoint(True).
        Select Case udtStyleText.UStyle
            Case "Sundress", "Halter", "Poncho", "Cape", "Pinafore", "Dolman", "Raglan", "Kimono", "Caftan", "Tie Front", "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Peasant", "Hoodie", "Hooded Wrap", "Warm Up", "Shrug", _
            "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Shrug", "Petal Capelet", "Cloak"
                ResetNeckPoint(False)
            Case Else
                ResetNeckPoint(True)
        End Select


    End Sub

    ''' <summary>
    ''' Lapel style 2 enables peak depth along with the notch buttons. Style 3 disables both and
    ''' forces notch shape 1 ("Straight"). Any other style keeps the notch buttons and disables peak
    ''' depth.
    ''' </summary>
    Friend Sub EnableLapelStyles()
        Select Case udtStyle.LapelStyle
            Case 2
                cmbPeakDepth.Enabled = True
                CollarNotchBtns(1).Enabled = True
                CollarNotchBtns(2).Enabled = True
            Case 3
                cmbPeakDepth.Enabled = False
                CollarNotchBtns(1).Enabled = False
                CollarNotchBtns(2).Enabled = False
                udtStyle.NotchShape = 1
                udtStyleText.NotchShape = "Straight"
                CollarNotchBtns(udtStyle.NotchShape).Checked = True

            Case Else
                cmbPeakDepth.Enabled = False
                CollarNotchBtns(1).Enabled = True
                CollarNotchBtns(2).Enabled = True

        End Select
    End Sub

End Module
