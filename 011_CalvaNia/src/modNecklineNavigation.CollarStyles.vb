' Sets which collar, closure, neckline, lapel and lining controls are available for the current
' collar style and front neckline, and moves dependent selections back to a consistent choice when
' the new style rules them out. SetCollarStyles raises gbSetCollars while it works. It first
' re-enables closures by style and turns the collar settings off, then enables controls by front
' neckline and by collar style code, and ends with pleat, back neckline and back closure rules.
' EnableCollarStyles turns every collar style button, indices 0 through 43, on or off together.
Partial Module modNecklineNavigation
#Region "Collars"
    ''' <summary>
    ''' Works on shared state: udtStyle, udtStyleText and udtSetting hold the selections, and the
    ''' control arrays are switched on and off from them. Blanket enables and disables come first,
    ''' so each Select Case below only has to switch on what its style allows and switch off what it
    ''' forbids. When a case disables an option that is currently selected, it calls the matching
    ''' Reset...Option routine.
    ''' </summary>
    Friend Sub SetCollarStyles()
        ' Starts as False. Only collar styles 26, 27 and 28 assign it, and it is read only inside
        ' those cases to enable the roll, notch and shawl buttons.
        Dim ShowCollarBandTab As Boolean
        Try
'**************** COLLAR SETTINGS *****************************
            gbSetCollars = True
            ' Closure buttons are re-enabled by style before the collar cases below disable
            ' particular ones. Each call is skipped while the matching gbSetFrontClosure or
            ' gbSetBackClosure flag is True.
            If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
            If Not gbSetBackClosure Then EnableBackClosuresByStyle()
            ' Turns the collar setting controls off so that each collar style case below only has
            ' to switch on the combos and checkboxes that style uses.
            EnableCollarSettings(False)


            ' Width and band are recalculated before the style cases run. Some cases then override
            ' these values directly, for example collar style 36 with the spread or style 3 with
            ' the band.
            ChangeCollarWidth()
            ChangeCollarBand()

            ' Front neckline rules. When the neckline is lapel (11) or square (12), the neckline
            ' is reset unless the collar style itself forces that neckline. Collar styles 26 and
            ' 28 set FNeckline to 11, and style 27 sets it to 12.
            Select Case udtStyle.FNeckline
                Case 11 '*********************** WHEN FRONT NECKLINE = LAPEL *********************
                    If Not udtStyle.CollarStyle = 26 And Not udtStyle.CollarStyle = 28 Then
                        ResetFrontNecklineOption()
                        ChangeFrontNeckDepth()
                    End If
                ' Front necklines 14, 34 and 35 only need the collar combo. Neckline 13 falls
                ' through with no action.
                Case 14, 34, 35
                    cmbCollar.Enabled = True
                Case 12 '********************** WHEN FRONT NECKLINE = SQUARE ******************
                    If Not udtStyle.CollarStyle = 27 Then
                        ResetFrontNecklineOption()
                        ChangeFrontNeckDepth()
                    End If
                Case 13 '*********************** WHEN FRONT NECKLINE = HIGH *******************
            End Select
            ' Collar style rules. Each case enables the controls its style uses. Cases that limit
            ' front closures either call EnableFrontClosures(False) and re-enable a short list, or
            ' disable single UClosureBtns indices. They then reset UClosure when the current
            ' choice lands in a disabled slot.
            Select Case udtStyle.CollarStyle
                Case 4, 6, 8, 12, 35, 49 '*********** Banded, Rounded, Square, Upturn ***************
                    cmbCollar.Enabled = True
                Case 31 ' Cowl ***************
                    cmbCollar.Enabled = False
                Case 1 '********** V-Neck **********
                    chkCollarBand.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    CollarStyleBtns(1).Enabled = True
                    CollarStyleBtns(2).Enabled = True
                    CollarStyleBtns(3).Enabled = True
                Case 2 '********** Pointed **********
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    chkCollarBand.Enabled = True
                Case 3 '********** Peter Pan **********
                    ' Peter Pan turns the collar band on in both the stored style and the
                    ' checkbox, so the band width and height combos enabled below have a band to
                    ' apply to.
                    udtStyle.CollarBand = True
                    chkCollarBand.Checked = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    cmbCollarBandWidth.Enabled = True
                    cmbCollarBandHeight.Enabled = True
                Case 30, 39 '*********** Round Peter Pan and no collar ***************
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                Case 13, 14, 15, 25, 34
                    EnableBackClosures(True)

                    cmbCollar.Enabled = True
                    BClosureBtns(4).Enabled = False 'Disable sides as option
                    BClosureBtns(2).Enabled = False 'Disable princess keyhole and invisible zipper as options
                    ' Only back closures 2 and 4 are reset, because they are the ones just
                    ' disabled. Any other current back closure is kept.
                    Select Case udtStyle.BClosure
                        Case 2, 4 '************ Buttons and loops and keyhole *********
                            ResetBackClosureOption()
                    End Select
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            ResetFrontClosureOption()
                        Case Else
                    End Select
                Case 32  ' Zip-in collar
                    ' The zip-in collar disables all back closures and takes front closures 7 and
                    ' 8 away. Only those two front choices force a reset.
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            ResetFrontClosureOption()
                        Case Else
                    End Select
                Case 33 ' Half-zip collar
                    EnableFrontClosures(False)
                    ' The half-zip collar disables every front closure. The selection is kept only
                    ' when it is already 15; any other value is reset.
                    If Not udtStyle.UClosure = 15 Then ResetFrontClosureOption()
                Case 36 ' Chinese collar
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                    ' Fixes the spread at -2 in internal units. The text shown is that value times
                    ' udtGlobal.dUnits, rounded to udtGlobal.RoundUnits places. For example, a
                    ' factor of 2.54 with 2 places displays "-5.08".
                    udtSetting.CollarSpread = -2
                    cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case 9
                    ' Only Button Front (0) and Snap Front (5) remain usable for this style. Any
                    ' other current front closure is reset.
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    cmbCollar.Enabled = True
                    UClosureBtns(0).Enabled = True 'Button Front
                    UClosureBtns(5).Enabled = True 'Snap Front
                    If Not udtStyle.UClosure = 0 And Not udtStyle.UClosure = 5 Then
                        ResetFrontClosureOption()
                    End If
                    ' For garment type 4, lining choices 1 and 2 are disabled, and lining is
                    ' forced to 1 with its text and radio button set to match.
                    If giGarmentType = 4 Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                ' These styles remove front closures 2, 7 and 8, and reset the selection only if
                ' it is one of those three.
                Case 18, 21, 22, 24, 29, 43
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
                Case 37
                    cmbCollar.Enabled = True
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    ' The reverse of style 9: Button Front and Snap Front are the two choices
                    ' removed here, and a current 0 or 5 is reset.
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                        ResetFrontClosureOption()
                    End If
                Case 10
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(3).Enabled = True
                    UClosureBtns(15).Enabled = True
                    ' The empty Case branch keeps an allowed closure (1, 2, 3 or 15). Every other
                    ' value is reset.
                    Select Case udtStyle.UClosure
                        Case 1, 2, 3, 15
                        Case Else
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                Case 11, 42
                    EnableFrontClosures(False)
                    ' All front closures are disabled and none are re-enabled, so any closure
                    ' other than 0 is reset. The button combo is enabled instead.
                    If udtStyle.UClosure <> 0 Then ResetFrontClosureOption()
                    cmbButton.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    chkCollarBand.Enabled = True
                    If giGarmentType = 4 Then ' Overhead - lining
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                Case 16, 41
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
                    UClosureBtns(1).Enabled = True 'Hook and bar front
                    UClosureBtns(3).Enabled = True 'Zipper Fly run to left
                    UClosureBtns(0).Enabled = True 'Button Front
                    UClosureBtns(5).Enabled = True 'Snap Front
                    UClosureBtns(15).Enabled = True 'Princess keyhole
                    ' The enabled set here is 0, 1, 3, 5 and 15. The reset below fires only for
                    ' current closures 2, 7 and 8.
                    Select Case udtStyle.UClosure
                        Case 2, 7, 8
                            ResetFrontClosureOption()
                    End Select
                Case 20
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(0).Enabled = True 'Button Front
                    UClosureBtns(5).Enabled = True 'Snap Front
                    ' Only 0 and 5 are re-enabled here. The reset fires for current closures 1, 2,
                    ' 3, 7 and 15.
                    Select Case udtStyle.UClosure
                        Case 1, 2, 3, 15, 7
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                Case 40
                    EnableFrontClosures(False)
                    EnableBackClosures(False)
                    UClosureBtns(0).Enabled = True 'Button Front
                    UClosureBtns(5).Enabled = True 'Snap Front
                    ' Here anything other than 0 or 5 is reset. The lining rule for garment type 4
                    ' matches styles 9, 11 and 42.
                    Select Case udtStyle.UClosure
                        Case 0, 5
                        Case Else
                            ResetFrontClosureOption()
                    End Select
                    cmbCollar.Enabled = True
                    If giGarmentType = 4 Then ' Overhead - lining
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                Case 23
                    EnableFrontClosures(False)
                    ' Style 23 resets the front closure unconditionally and leaves all front
                    ' closure buttons disabled.
                    ResetFrontClosureOption()
                    cmbCollar.Enabled = True
                Case 26 '*************** FORMAL VEST COLLAR STYLE *****************************************************
                    ' The formal vest collar forces the lapel front neckline and checks its
                    ' button. This is why the front neckline case 11 above does not reset the
                    ' neckline for collar style 26. Neck depth and notch depth are recalculated
                    ' for the forced neckline.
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
                    ' For a "Formal Vest" garment style, all three lapel style buttons are
                    ' disabled and lapel style 1 is forced. The collar band flag is also cleared,
                    ' which disables the roll and notch buttons below. Other garment styles get
                    ' lapel buttons 1 to 3 and those roll and notch buttons enabled.
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            ShowCollarBandTab = False
                            LapelBtns(1).Enabled = False
                            LapelBtns(2).Enabled = False
                            LapelBtns(3).Enabled = False
                            udtStyle.LapelStyle = 1
                            udtStyleText.LapelStyle = "Traditional"
                            LapelBtns(udtStyle.LapelStyle).Checked = True
                        Case Else
                            ShowCollarBandTab = True
                            LapelBtns(1).Enabled = True
                            LapelBtns(2).Enabled = True
                            LapelBtns(3).Enabled = True
                    End Select
                    CollarRollBtns(1).Enabled = ShowCollarBandTab
                    CollarRollBtns(2).Enabled = ShowCollarBandTab
                    CollarRollBtns(3).Enabled = ShowCollarBandTab
                    CollarRollBtns(4).Enabled = ShowCollarBandTab
                    CollarBtns(26).Enabled = True
                    LapelShapeBtns(1).Enabled = True
                    LapelShapeBtns(2).Enabled = True
                    CollarNotchBtns(1).Enabled = ShowCollarBandTab
                    CollarNotchBtns(2).Enabled = ShowCollarBandTab
                Case 27 '************ SHAWL COLLAR STYLE *****************************
                    ' The shawl collar forces front neckline 12 and checks its button. This
                    ' matches the front neckline case 12 exception for collar style 27 above.
                    udtStyle.FNeckline = 12
                    udtStyleText.FNeckline = "Shawl"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    ChangeFrontNeckDepth()
                    cmbCollar.Enabled = True
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            ShowCollarBandTab = False
                        Case Else
                            ShowCollarBandTab = True
                    End Select
                    CollarRollBtns(1).Enabled = ShowCollarBandTab
                    CollarRollBtns(2).Enabled = ShowCollarBandTab
                    CollarRollBtns(3).Enabled = ShowCollarBandTab
                    CollarRollBtns(4).Enabled = ShowCollarBandTab
                    CollarShawlBtns(1).Enabled = ShowCollarBandTab
                    CollarShawlBtns(2).Enabled = ShowCollarBandTab
                    CollarShawlBtns(3).Enabled = ShowCollarBandTab
                    CollarShawlBtns(4).Enabled = ShowCollarBandTab
                    ' Shawl notch buttons are enabled only for shawl type 3. Notch width and
                    ' depth, with a recalculated notch depth, are enabled for types 2 and 3. They
                    ' are never turned off here, because EnableCollarSettings(False) already did
                    ' that.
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
                Case 28 '************ LAPEL COLLAR STYLE ****************************
                    udtStyle.FNeckline = 11
                    udtStyleText.FNeckline = "Lapel"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    ChangeFrontNeckDepth()
                    cmbLapelWidth.Enabled = True
                    cmbLapelAngle.Enabled = True
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            ShowCollarBandTab = False
                            ' Lapel collar: in a formal vest only lapel style 1 is offered and
                            ' selected. Other garment styles get buttons 1 and 2.
                            LapelBtns(1).Enabled = True
                            LapelBtns(2).Enabled = False
                            udtStyle.LapelStyle = 1
                            udtStyleText.LapelStyle = "Traditional"
                            LapelBtns(udtStyle.LapelStyle).Checked = True
                        Case Else
                            ShowCollarBandTab = True
                            LapelBtns(1).Enabled = True
                            LapelBtns(2).Enabled = True
                    End Select
                    ' Lapel style 3 is never available with this collar. A stored 3 is moved back
                    ' to 1 ("Traditional") and button 1 is checked.
                    LapelBtns(3).Enabled = False
                    If udtStyle.LapelStyle = 3 Then
                        udtStyle.LapelStyle = 1
                        udtStyleText.LapelStyle = "Traditional"
                        LapelBtns(1).Checked = True
                    End If
                    CollarRollBtns(1).Enabled = ShowCollarBandTab
                    CollarRollBtns(2).Enabled = ShowCollarBandTab
                    CollarRollBtns(3).Enabled = ShowCollarBandTab
                    CollarRollBtns(4).Enabled = ShowCollarBandTab
                    CollarBtns(26).Enabled = True
                    LapelShapeBtns(1).Enabled = True
                    LapelShapeBtns(2).Enabled = True
                    CollarNotchBtns(1).Enabled = False
                    CollarNotchBtns(2).Enabled = False
            End Select
            ' Pleat styles are refreshed only for garment types 2, 4 and 7.
            Select Case giGarmentType
                Case 2, 4, 7
                    EnablePleatsByStyle() '******** ENABLE PLEAT STYLES *************
            End Select

            ' Any nonzero collar style disables back necklines and resets the back neckline
            ' choice. A collar style of 0 instead re-enables back necklines by style.
            If udtStyle.CollarStyle > 0 Then
                EnableBackNecklines(False)
                ResetBackNecklineOption()
            Else
                EnableBackNecklinesByStyle()
            End If
            ' For every nonzero collar style, back closures 4 and 2 are disabled and reset if
            ' selected. This covers styles whose case above never touched back closures.
            If udtStyle.CollarStyle > 0 Then
                BClosureBtns(4).Enabled = False
                BClosureBtns(2).Enabled = False
                If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then
                    ResetBackClosureOption()
                End If
            End If
            ' The flag is cleared only on the normal path. An exception jumps past this line to
            ' the Catch, and gbSetCollars then remains True.
            gbSetCollars = False
        Catch ex As Exception
            ' The method name is taken by reflection and passed to GeneralError along with the
            ' exception, so the report names this routine.
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets every CollarBtns index from 0 through 43 to bEnabled. They are written in a non-numeric
    ''' order, but each index appears exactly once. If any assignment throws, the remaining buttons
    ''' keep their previous state and the error goes to GeneralError.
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
            CollarBtns(43).Enabled = bEnabled
            CollarBtns(11).Enabled = bEnabled
            CollarBtns(42).Enabled = bEnabled
            CollarBtns(12).Enabled = bEnabled
            CollarBtns(13).Enabled = bEnabled
            CollarBtns(14).Enabled = bEnabled
            CollarBtns(15).Enabled = bEnabled
            CollarBtns(16).Enabled = bEnabled
            CollarBtns(41).Enabled = bEnabled
            CollarBtns(17).Enabled = bEnabled
            CollarBtns(18).Enabled = bEnabled
            CollarBtns(19).Enabled = bEnabled
            CollarBtns(20).Enabled = bEnabled
            CollarBtns(21).Enabled = bEnabled
            CollarBtns(22).Enabled = bEnabled
            CollarBtns(40).Enabled = bEnabled
            CollarBtns(24).Enabled = bEnabled
            CollarBtns(25).Enabled = bEnabled
            CollarBtns(26).Enabled = bEnabled
            CollarBtns(27).Enabled = bEnabled
            CollarBtns(28).Enabled = bEnabled
            CollarBtns(31).Enabled = bEnabled
            CollarBtns(29).Enabled = bEnabled
            CollarBtns(30).Enabled = bEnabled
            CollarBtns(32).Enabled = bEnabled
            CollarBtns(10).Enabled = bEnabled
            CollarBtns(33).Enabled = bEnabled
            CollarBtns(34).Enabled = bEnabled
            CollarBtns(35).Enabled = bEnabled
            CollarBtns(36).Enabled = bEnabled
            CollarBtns(39).Enabled = bEnabled
            CollarBtns(23).Enabled = bEnabled
        Catch ex As Exception
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub
#End Region
End Module
