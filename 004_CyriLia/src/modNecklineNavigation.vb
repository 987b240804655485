Module modNecklineNavigation
    Friend Sub SetFrontNeckStyles()
        Dim sMsg As String

        Try
            ' gbSetFrontNeck stays True while this runs, so SetBackNeckStyles skips its call back
            ' into EnableFrontNecklinesByStyle. gbSetBackNeck guards the other direction below.
            gbSetFrontNeck = True

            ' If a FNeck is 15 then BNeck must be 8
            If gbLoadStyle = False And udtStyle.FNeckline = 15 Then
                udtStyle.BNeckline = 8
            End If
            ' If a BNeck is 8 then FNeck must be 15
            If gbLoadStyle = False And udtStyle.BNeckline = 8 And udtStyle.FNeckline <> 15 Then
                ResetBackNecklineOption()
            End If
            ' If a FNeck is 18 then BNeck must be 16
            If gbLoadStyle = False And udtStyle.FNeckline = 18 Then
                udtStyle.BNeckline = 16
            End If
            ' If a BNeck is 16 then FNeck must be 18
            If gbLoadStyle = False And udtStyle.BNeckline = 16 And udtStyle.FNeckline <> 18 Then
                ResetBackNecklineOption()
            End If
            ' Back necklines 4, 11, 13 and 43 are cleared on every call, during a load too. The
            ' front neckline cases below assign 4, 13 or 43 again after this point, so those
            ' values last only until the next call.
            Select Case udtStyle.BNeckline
                Case 4, 11, 13, 43
                    ResetBackNecklineOption()
            End Select
            ' Closures 13, 12, 11 and 14 each belong to a single front neckline (19, 30, 29 and
            ' 20). With any other front neckline the closure is cleared.
            Select Case udtStyle.UClosure
                Case 13
                    If udtStyle.FNeckline <> 19 Then
                        ResetFrontClosureOption()
                    End If
                Case 12
                    If udtStyle.FNeckline <> 30 Then
                        ResetFrontClosureOption()
                    End If
                Case 11
                    If udtStyle.FNeckline <> 29 Then
                        ResetFrontClosureOption()
                    End If
                Case 14
                    If udtStyle.FNeckline <> 20 Then
                        ResetFrontClosureOption()
                    End If
            End Select
            ' This runs before the front neckline cases, which can then disable the back buttons
            ' again with EnableBackNecklines(False).
            If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
            If giGarmentType <> 12 And gbSetCollars = False Then EnableCollarStylesByNeckline()
            EnableNeckShape()
            ' "giGarmentType = 12 = False" is evaluated left to right as (giGarmentType = 12) =
            ' False. The collar width changes only when the garment type is not 12.
            If giGarmentType = 12 = False Then ChangeCollarWidth()
            cmbShoulderLength.Enabled = True
            ' Any front neckline change outside a style load clears the collar.
            ' EnableCollarStylesByNeckline has already set which collar buttons are enabled by
            ' then.
            If gbLoadStyle = False Then ResetCollarOption()

            ' Any pant style option change here may affect settings in the cbo combo lists
            ' NOTE this code is also in modSuitFSettings.vb --- SetFSuitsFrontNeck
            Select Case udtStyle.FNeckline
                ' Garment type 12 gets no closure refresh for these necklines. Halter and Sport
                ' below refresh closures for every garment type.
                Case 1, 2, 3, 4, 5, 8, 9, 27, 28 ' fallthrough Round, Round Wide, Square, Scoop, Sweetheart, Square, Offset, High Round, High Scoop
                    If giGarmentType <> 12 Then
                        If gbSetFrontClosure = False Then EnableClosuresByStyle()
                    End If
                Case 15 ' Halter
                    If gbSetFrontClosure = False Then EnableClosuresByStyle()
                    EnableBackNecklines(False)
                Case 7 ' One Shoulder
                    udtStyle.BNeckline = 4 ' Round
                    If giGarmentType <> 12 Then
                        If gbSetFrontClosure = False Then EnableClosuresByStyle()
                    End If
                    EnableNeckShape()
                Case 6 'Strapless
                    udtStyle.BNeckline = 4 ' Round
                    If giGarmentType <> 12 Then
                        If gbSetFrontClosure = False Then EnableClosuresByStyle()
                    End If
                Case 16 ' Sport
                    udtStyle.BNeckline = 43 ' Sport
                    If gbSetFrontClosure = False Then EnableClosuresByStyle()
                    UFDartBtns(3).Enabled = False ' Miter dart
                    If udtStyle.FDarts = 3 Then ' Miter dart
                        ResetFrontDartOption()
                    End If
                Case 10, 11, 12
                    ' Disabling all closures first leaves only buttons 1, 2 and 3 enabled. The
                    ' current closure is then cleared even when it is one of those three.
                    EnableClosures(False) 'Front closure btnshas the index..disable all other front closures for this neck
                    UClosureBtns(1).Enabled = True 'Zipper
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(3).Enabled = True
                    ResetFrontClosureOption()
                Case 13 ' Trumpet Sweep
                    If giGarmentType <> 12 Then
                        If gbSetFrontClosure = False Then EnableClosuresByStyle()
                    End If
                    EnableNeckShape()
                Case 18
                    udtStyle.BNeckline = 16
                    If giGarmentType <> 12 Then
                        If gbSetFrontClosure = False Then EnableClosuresByStyle() ' Closures
                    End If
                    If giGarmentType <> 12 Then
                        EnableBackDarts(False)
                    End If
                    EnableNeckShape()
                    If giGarmentType <> 12 Then
                        If gbSetFrontDarts = False Then EnableFrontDartsByStyle()
                    End If
                    EnableBackNecklines(False)
                Case 14
                    udtStyle.BNeckline = 13 ' Asymmetrical
                    If giGarmentType <> 12 Then
                        If gbSetFrontClosure = False Then EnableClosuresByStyle() ' Closures
                    End If
                    If giGarmentType <> 12 Then
                        EnableBackDarts(False)
                    End If
                    If giGarmentType <> 12 Then
                        If gbSetFrontDarts = False Then EnableFrontDartsByStyle()
                    End If
                    EnableNeckShape()
                    EnableBackNecklines(False)

                Case 17 'High Round
                    EnableClosures(True) 'Vertical, Front Lap
                    EnableBackNecklines(False)
                    ResetNeckShape()
                    cmbCollar.Enabled = True
                Case 24 ' Turtleneck with closures
                    EnableClosures(True) 'With Zipper
                    EnableBackNecklines(False)
                    If gbSetFrontDarts = False Then EnableFrontDartsByStyle()
                    If gbSetBackDarts = False Then EnableBackDartsByStyle()
                    cmbBNeckDepth.Enabled = True
                    cmbCollar.Enabled = True ' Set Collar combo to be enabled
                Case Else

            End Select

            ' Depth and combo state are set last so they see the back neckline assigned by the
            ' cases above.
            ChangeFrontNeckDepth()
            EnableNecklineCombos()
            gbSetFrontNeck = False
        Catch ex As Exception
           Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
           GeneralError(sProcName, ex)

        End Try
    End Sub
    Friend Sub SetBackNeckStyles()
        Dim sMsg As String
        Try
            ' While this is True, SetFrontNeckStyles skips EnableBackNecklinesByStyle, so the two
            ' handlers do not keep calling each other.
            gbSetBackNeck = True
            ' Garment type 12 skips the front neckline refresh.
            If giGarmentType <> 12 Then
                If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle() '
            End If
            ChangeBackNeckDepth()
            EnableNecklineCombos()
            gbSetBackNeck = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    Friend Sub EnableFrontNecklines(bEnabled As Boolean)

        Dim sMsg As String
        Dim udtEnable As udtFrontNeckEnable

        Try
            ' Only the indexes listed change; any other front neckline button keeps its state.
            FNeckBtns(1).Enabled = bEnabled ' Boat
            FNeckBtns(2).Enabled = bEnabled ' Bateau
            FNeckBtns(15).Enabled = bEnabled ' Sabrina
            FNeckBtns(3).Enabled = bEnabled ' Scoop
            FNeckBtns(4).Enabled = bEnabled ' Sweetheart
            FNeckBtns(5).Enabled = bEnabled ' Half Circle
            FNeckBtns(6).Enabled = bEnabled ' Asymmetric
            FNeckBtns(7).Enabled = bEnabled ' One Shoulder
            FNeckBtns(8).Enabled = bEnabled ' Round Open
            FNeckBtns(9).Enabled = bEnabled ' Scooped Open
            FNeckBtns(16).Enabled = bEnabled ' Sport
            FNeckBtns(10).Enabled = bEnabled ' Square Open
            FNeckBtns(11).Enabled = bEnabled ' V Neckline
            FNeckBtns(12).Enabled = bEnabled ' V Open
            FNeckBtns(13).Enabled = bEnabled ' Trumpet Sweep
            FNeckBtns(14).Enabled = bEnabled ' Off Shoulder
            FNeckBtns(17).Enabled = bEnabled ' Mandarin
            FNeckBtns(24).Enabled = bEnabled ' Turttleneck w Zipper

            ' Disable neck selections for other ladies styles 
            ' Spaghetti has some options but cannot be disabled for like select properly????
            If udtStyleText.UStyle = "Spaghetti Strap" Or udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                ' do nothing..can't control for now
            Else
                ' For Spaghetti Strap the current front neckline is kept when the buttons are
                ' disabled. EnableFrontNecklinesByStyle then re-enables Scoop and Sweetheart and
                ' decides the reset itself.
                If bEnabled = False And gbLoadStyle = False Then ResetFrontNecklineOption()
            End If
            EnableNecklineCombos()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    Friend Sub EnableBackNecklines(bEnabled As Boolean)

        Dim sMsg As String
        Dim udtEnable As udtBackNeckEnable

        Try
            ' Back buttons 8, 13, 16 and 43, which SetFrontNeckStyles assigns, are not in this
            ' list and keep their state.
            BNeckBtns(1).Enabled = bEnabled ' is Round
            BNeckBtns(2).Enabled = bEnabled 'Asymm
            BNeckBtns(3).Enabled = bEnabled 'Scoop
            BNeckBtns(5).Enabled = bEnabled 'V
            BNeckBtns(6).Enabled = bEnabled 'V Open
            BNeckBtns(4).Enabled = bEnabled 'Square
            BNeckBtns(7).Enabled = bEnabled 'Sweetheart

            ' Disable neck selections for other laides styles 
            ' Spaghetti has some options but cannot be disabled for like select properly????
            ' Asymn two straps must be the same on both shoulders so we can set back neck
            If bEnabled = False And gbLoadStyle = False Then
                ' Front necklines 14, 15, 16 and 24 keep their back neckline. SetFrontNeckStyles
                ' assigns the back neckline itself for 14, 15 and 16.
                Select Case udtStyle.FNeckline
                    Case 14, 15, 16, 24
                    Case Else
                        If udtStyleText.UStyle = "Spaghetti Strap" Or udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                            ' do nothing
                        Else
                            If bEnabled = False And gbLoadStyle = False Then ResetBackNecklineOption()
                        End If
                End Select
            End If


            EnableNecklineCombos()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    'Bug2007 
    '   Moved code from Nav for this sub
    '   Added code so Swsweethert neck style is set when style is loaded 
    '   
    Friend Sub EnableFrontNecklinesByStyle()
        Dim sMsg As String
        Dim udtEnable As udtFrontNeckEnable

        ' May want to check if prepared by...or move to LoadStyle???
        Try
            Select Case udtStyleText.UStyle
                Case "Classic", "Leotard", "Bodysuit"
                    Select Case udtStyleText.BodiceStyle
                        Case "Classic"
                            Select Case udtStyle.FDarts
                                ' With one front dart nothing is enabled or reset; the buttons
                                ' stay as they were.
                                Case 1 ' One Dart
                                Case Else
                                    EnableFrontNecklines(True)
                                    EnableNeckShape()
                            End Select
                        Case "Halter"
                            ' All buttons are enabled before the four below are disabled.
                            ' Reversing the order would enable those four again.
                            EnableFrontNecklines(True)
                            EnableNeckShape()
                            FNeckBtns(24).Enabled = False ' Turtleneck
                            FNeckBtns(17).Enabled = False ' Mandarin
                            FNeckBtns(16).Enabled = False 'Sport
                            FNeckBtns(14).Enabled = False 'Offs
                            Select Case udtStyle.FNeckline
                                Case 14, 16, 17, 24
                                    ResetFrontNecklineOption() '
                            End Select
                        Case "Bandeau", "One Shoulder", "Ballerina"
                            EnableFrontNecklines(False)
                            EnableNeckShape()
                            ResetNeckShape()
                        Case "Spaghetti Strap"
                            ' EnableFrontNecklines(False) does not reset here because the style is
                            ' Spaghetti Strap. The current neckline survives only if it is Scoop
                            ' (3) or Sweetheart (4).
                            EnableFrontNecklines(False)
                            FNeckBtns(3).Enabled = True 'Scoop
                            FNeckBtns(4).Enabled = True 'Sweetheart
                            If udtStyle.FNeckline <> 3 And udtStyle.FNeckline <> 4 Then ResetFrontNecklineOption()
                        Case "Raglan"
                            EnableFrontNecklines(False)
                            EnableNeckShape()
                            ResetNeckShape()
                            ' This reset also runs during a style load, unlike the one inside
                            ' EnableFrontNecklines(False).
                            ResetFrontNecklineOption()
                    End Select
                Case "Scarf Wrap", "Yoga Top", "Warm Up", "Hoodie"
                    EnableFrontNecklines(False)
                    ' This clears the front neckline even during a style load.
                    ResetFrontNecklineOption()
                    EnableNeckShape()
                Case "Tee Shirt", "Sweatshirt"
                    EnableFrontNecklines(True)
                    EnableNeckShape()
                    FNeckBtns(16).Enabled = False 'Sport
                    FNeckBtns(14).Enabled = False 'Offs
                    Select Case udtStyle.FNeckline
                        Case 14, 16
                            ResetFrontNecklineOption()
                    End Select
                Case "Tank", "Sports Top", "Dolman", "Bike Shirt"
                    EnableFrontNecklines(True)
                    EnableNeckShape()
                    FNeckBtns(14).Enabled = False 'Offs
                    If udtStyle.FNeckline = 14 Then ResetFrontNecklineOption()
            End Select
            ' Disable Offs for Leotards
            Select Case udtStyleText.UStyle
                ' This runs after the first Select, so it overrides the Classic bodice branch that
                ' enabled every button.
                Case "Leotard"
                    FNeckBtns(14).Enabled = False
                    If udtStyle.FNeckline = 14 Then ResetFrontNecklineOption()
                Case Else
            End Select
            EnableNecklineCombos()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    Friend Sub EnableBackNecklinesByStyle()
        Dim sMsg As String
        Dim udtEnable As udtBackNeckEnable

        ' Move to SetCurrentStyle????
        Try
            Select Case udtStyleText.UStyle
                Case "Classic", "Leotard", "Bodysuit"
                    Select Case udtStyleText.BodiceStyle
                        Case "Classic"
                            Select Case udtStyle.FNeckline
                                ' For front necklines 14, 17, 18 and 24 the back buttons stay as
                                ' SetFrontNeckStyles left them, since those cases disable them.
                                Case 14, 17, 18, 24
                                Case Else
                                    EnableBackNecklines(True)
                                    EnableNeckShape()
                            End Select
                            ' Back depth is enabled for the Classic bodice whatever the front
                            ' neckline is. EnableNecklineCombos may disable it again.
                            cmbBNeckDepth.Enabled = True
                        Case "Halter", "Bandeau", "One Shoulder", "Ballerina", "Raglan", "Spaghetti Strap"
                            EnableBackNecklines(False)
                            EnableNeckShape()
                            ' This clears the back neckline even during a style load.
                            ResetBackNecklineOption()
                            cmbBNeckDepth.Enabled = False
                    End Select
                Case "Tee Shirt", "Tank", "Bike Shirt", "Panel Shirt", "Dolman", "Sports Top", "Sweatshirt", "Scarf Wrap" ' MWT-131 added Panel Shirt
                    Select Case udtStyle.FNeckline
                        Case 14, 17, 18, 24 '
                        Case Else
                            EnableBackNecklines(True)
                            EnableNeckShape()
                    End Select
                Case "Yoga Top", "Hoodie", "Warm Up"
                    EnableBackNecklines(False)
                    EnableNeckShape()
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    Friend Sub SetCollarStyles()
        Dim sMsg As String

        Try
            ' While this is True, SetFrontNeckStyles skips EnableCollarStylesByNeckline.
            gbSetCollars = True
            ' Closures are refreshed first, so the collar cases below that call
            ' EnableClosures(False) have the last word.
            If gbSetFrontClosure = False Then EnableClosuresByStyle()
            ' Reads as (giGarmentType = 12) = False, so the width changes only for garment types
            ' other than 12.
            If giGarmentType = 12 = False Then ChangeCollarWidth() ' NOT SET corrct for Ladies
            ChangeCollarBand()

            ' Set all collar combos to false and turn needed ones to true for this style
            cmbCollar.Enabled = False
            cmbCollarPoints.Enabled = False
            cmbCollarSpread.Enabled = False
            If udtStyle.FNeckline = 20 Then cmbCollar.Enabled = True 'Soft
            cmbCollarBandHeight.Enabled = False
            cmbCollarBandWidth.Enabled = False
            ' Changed this to SetCollarStyles from Lady load just to prevent yokes from being set
            Select Case udtStyle.CollarStyle
                Case 1
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                Case 2 'Bucket
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                Case 30 'Mandarin
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                Case 3, 4, 6, 7, 12, 13, 14, 18, 21, 22, 24, 25, 29, 32, 34, 41, 49 'fallthrough
                    cmbCollar.Enabled = True
                Case 36 ' manderin notch
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True
                    ' The stored spread is -2 in base units. The box shows it multiplied by
                    ' dUnits, without the rounding that SetCollarWidth applies.
                    udtSetting.CollarSpread = -2
                    cmbCollarSpread.Text = (udtSetting.CollarSpread * udtGlobal.dUnits).ToString
                Case 9 'Cowl...need to disable closures
                    EnableClosures(False)
                    cmbCollar.Enabled = True
                Case 5 ' Cap Sleeve
                    cmbCollarBandWidth.Enabled = True
                Case 8, 37 'Caion, Lag Fold
                    cmbCollar.Enabled = True
                Case 11, 40 ' Band Notch and Pointed Notch
                    EnableClosures(False)
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbButton.Enabled = True
                Case 16, 39 'contrast band...not subtituted dimension ???
                    cmbCollarBandHeight.Enabled = True
                    cmbCollarBandWidth.Enabled = True
                Case 17 'Contrast Inset...not subtituted dimension ???
                    cmbCollarBandHeight.Enabled = True
                Case 19 'Band Wrap
                    ' All closures are disabled and only 0, 1, 2 and 7 come back. Closures 20, 21
                    ' and 22 are cleared because their buttons stay disabled.
                    EnableClosures(False)
                    cmbCollar.Enabled = True 'Band Width
                    'No contol????
                    ', twraps, belt...stay with the original front closure code
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(0).Enabled = True 'Stay with the original front closure code
                    UClosureBtns(7).Enabled = True 'Stay with the original front closure code
                    Select Case udtStyle.UClosure
                        Case 20, 21, 22 'if we are switching from V or Asymn closure and need to change to Zipper
                            ResetFrontClosureOption()
                    End Select
                Case 20  'Yoke is 'yoke and  collar are separate patterns 
                    ' With the yoke collar only closures 0 and 3 stay available.
                    EnableClosures(False)
                    cmbCollar.Enabled = True
                    ', twraps, belt...stay with the original front closure code
                    UClosureBtns(0).Enabled = True 'Stay with the original front closure code
                    UClosureBtns(3).Enabled = True 'Stay with the original front closure code
                '   differrent than mandarin??? look at pattern
                Case 31 ' Non-Canonical Band Collar ???????????
                    cmbCollar.Enabled = False
            End Select
            gbSetCollars = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    Friend Sub SetCollarWidth()
        Dim sMsg As String

        Try
            ' iUnits 0 is inches and 1 is centimetres. A width of 0 means unset and is replaced by
            ' the default of 2, which lets EnableCollarsTab call this only while the width is
            ' unset.
            Select Case udtGlobal.iUnits
                Case 0  'Inches
                    If udtSetting.CollarWidth = 0 Then
                        ' Set cnt to correct unit...this is the centimeters being read. Flags mean inches
                        cmbCollar.Text = "2" ' Do not have this width saved as a cm equivalent
                        udtSetting.CollarWidth = 2
                    Else
                        ' In inches the stored width is shown as is, unrounded. For example, 2.5
                        ' shows "2.5".
                        cmbCollar.Text = udtSetting.CollarWidth.ToString
                    End If
                Case 1 'cms
                    If udtSetting.CollarWidth = 0 Then
                        udtSetting.CollarWidth = 2 ' Set cnt to correct unit...this is the centimeters being read. Flags mean inches
                        ' The stored default stays 2 in base units. The box shows the fixed text
                        ' "5", not 2 converted and rounded.
                        cmbCollar.Text = "5"
                    Else
                        ' The stored width is multiplied by dUnits for display and rounded to
                        ' RoundUnits decimals.
                        cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    Friend Sub EnableCollarsTab()
        Select Case udtStyleText.UStyle
            ' As mentioned below, why neck combos are disable may be its not designed to set but a styles that are initializsed wtih the style set
            Case "Classic", "Leotard", "Bodysuit"
                Select Case udtStyleText.BodiceStyle
                    Case "Bandeau", "Halter", "One Shoulder", "Ballerina"
                        ' These bodices get no collar.
                        EnableCollarStyles(False)
                    Case Else ' Has a collar...commented out and look if this is ok check new Ladies...Enable collars

                        If gbSetCollars = False Then EnableCollarStylesByNeckline()
                End Select
            Case "Yoga Top", "Hoodie", "Scarf Wrap" ' These styles cannot have a collar but left enabled because neck combo enable does not enable collat styles. By Style???
                EnableCollarStyles(False)
            Case Else
                If gbSetCollars = False Then EnableCollarStylesByNeckline()
        End Select
        ' Only an unset width (0) gets the default, so a saved width is not overwritten.
        If udtSetting.CollarWidth = 0 Then SetCollarWidth()
        ' SetCollarStyles runs after the buttons are set and disables cmbCollar for many collar
        ' styles.
        SetCollarStyles()
        ' Why is the collar combos disabled?...Because the old code tries to set the collar style on the options window..need to fix so drop downs are disabled so we can set the combos only
        'Now with new style spqwning windows when necessary, this call was probably put in to not disable comboes that might be open in style??
        Select Case udtStyle.FNeckline
            ' This runs last so SetCollarStyles cannot leave the width box disabled for Mandarin
            ' and Turtleneck.
            Case 17, 24 'Mandarin, Turtleneck
                cmbCollar.Enabled = True 'Mandarin
        End Select
    End Sub
    Friend Sub EnableNecklineCombos()

        Dim udtEnable As udtFrontNeckEnable
        Dim sUStyle As String

        ' There are three passes, in order: front neckline, back neckline, then garment style. A
        ' later pass overrides an earlier one, and the back neckline pass only ever enables back
        ' depth. For example, front neckline 21 disables back depth and back neckline 1 enables it
        ' again. There is no Try block here; the callers in this module call it inside their own
        ' Try.
        Select Case udtStyle.FNeckline
            Case 18 'High round W On Shoulder
                ResetNeckPoint(False)
                'LADIES end
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = False
                ' NeckWidth and its box are zeroed together, so the stored and shown values match.
                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"
            Case 29 'Sports Top Turtlenk
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckPoint.Enabled = True
                cmbNeckWidth.Enabled = True
            Case 20
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
            Case 19
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
            Case 22, 23
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                ' NeckWidth and its box are zeroed together, so the stored and shown values match.
                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"
            Case 6, 14, 16, 21 'Strapless,Sweetheart, Sport,Sabrina
                ResetNeckPoint(False)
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
        ' Set the back neck
        Select Case udtStyle.BNeckline
            Case 1, 2, 3, 5, 6, 7, 16 'Round, asym, scoop, V, V open, Sweetheart, Turtleneck . Canonical necklines
                cmbBNeckDepth.Enabled = True
            Case Else
                ' Already disabled..changed necklines combos to by neckline
        End Select

        ' Disable Asymn combos..20Chng-this may have adversely affected other styles so setting them back
        ' Consolidate code...Halters, Bandeaus, etc...all disable all neck combos.
        '    Disable combos if any of these neck styles which are the same for both front and back
        '    Cannot figure out original code...Disabling  neck combos by front neckline??
        '    Bodysuit is disabled by Front neckline???
        sUStyle = udtStyleText.UStyle
        ' The style pass runs last, so these styles override any front or back neckline choice
        ' above.
        Select Case sUStyle
            Case "Bandeau", "Scarf Wrap", "Yoga Top", "Warm Up", "Hoodie"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
            Case "One Shoulder", "Ballerina"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
            Case "Spaghetti Strap"
                ResetNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
            Case Else
        End Select

    End Sub
    Friend Sub EnableCollarStyles(bEnabled As Boolean)

        Try
            ' Indexes 15, 26, 27, 28 and 31 to 34 are not listed and keep their state.
            CollarBtns(0).Enabled = bEnabled 'None
            CollarBtns(38).Enabled = bEnabled ' Mandarin
            CollarBtns(1).Enabled = bEnabled ' Shirt
            CollarBtns(2).Enabled = bEnabled ' Semi
            CollarBtns(3).Enabled = bEnabled ' Lapel
            CollarBtns(4).Enabled = bEnabled ' Convertible
            CollarBtns(5).Enabled = bEnabled ' Polo
            CollarBtns(6).Enabled = bEnabled ' Convertible Sport
            CollarBtns(7).Enabled = bEnabled ' Band Collar
            CollarBtns(36).Enabled = bEnabled ' notch
            CollarBtns(30).Enabled = bEnabled ' Semi Stand
            CollarBtns(35).Enabled = bEnabled ' Open Stand
            CollarBtns(8).Enabled = bEnabled 'Button Tab
            CollarBtns(9).Enabled = bEnabled ' Cowl
            CollarBtns(41).Enabled = bEnabled ' Cowl Lapel
            CollarBtns(37).Enabled = bEnabled ' Layered-Folded Collar
            CollarBtns(11).Enabled = bEnabled ' Band Notch
            CollarBtns(29).Enabled = bEnabled ' Band Shirt
            CollarBtns(23).Enabled = bEnabled ' Band Notch Shirt
            CollarBtns(40).Enabled = bEnabled ' Band Pointed Notch
            CollarBtns(10).Enabled = bEnabled ' Pointed Shirt
            CollarBtns(12).Enabled = bEnabled ' Pointed Semi
            CollarBtns(22).Enabled = bEnabled ' Pointed Wide
            CollarBtns(13).Enabled = bEnabled ' Pointed Rounded
            CollarBtns(14).Enabled = bEnabled ' Pointed Sport
            CollarBtns(16).Enabled = bEnabled ' Contrast Band
            CollarBtns(39).Enabled = bEnabled ' Contrast Inset Band
            CollarBtns(17).Enabled = bEnabled ' Square Shirt
            CollarBtns(24).Enabled = bEnabled ' Tab
            CollarBtns(25).Enabled = bEnabled ' Spread
            CollarBtns(3).Enabled = bEnabled ' Spread sport
            CollarBtns(18).Enabled = bEnabled ' Yoke
            CollarBtns(21).Enabled = bEnabled
            CollarBtns(19).Enabled = bEnabled
            CollarBtns(20).Enabled = bEnabled 'Costume Yoke
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    Friend Sub EnableCollarStylesByNeckline()

        Dim bYoke As Boolean = False

        Try
            ' Collars are offered only for back necklines 1, 2, 3 and 8. Any other back neckline
            ' disables every collar, clears the collar unless a style is loading, and leaves.
            If udtStyle.BNeckline <> 1 And udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 2 And udtStyle.BNeckline <> 3 Then ' not regular round neckline
                EnableCollarStyles(False)
                If gbLoadStyle = False Then ResetCollarOption()
                Exit Sub
            End If
            ' Enable collars that match neckline shape
            Select Case udtStyle.FNeckline
                ' Each case below disables every collar and then enables its own set. Front
                ' necklines with no case leave the buttons as they were.
                Case 15 ' Halter

                    EnableCollarStyles(False)
                    ' Back neckline 8 matches the Halter pairing in SetFrontNeckStyles.
                    udtStyle.BNeckline = 8 ' Crossed 
                    CollarBtns(38).Enabled = True ' Mandarin
                    CollarBtns(29).Enabled = True ' Band Shirt...not the style, the combo is empty 
                    CollarBtns(23).Enabled = True 'Band Notch Shirt
                    CollarBtns(41).Enabled = True ' Cowl 
                    ' Cowl, Band Pointed Notch and Band Notch are offered only with closure 0, 3
                    ' or 5. The same rule repeats in the cases below.
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 3 Or udtStyle.UClosure = 5 Then
                        CollarBtns(9).Enabled = True ' Cowl
                        CollarBtns(40).Enabled = True ' Band Pointed Notch
                        CollarBtns(11).Enabled = True 'Band Notch with button
                    Else
                        CollarBtns(9).Enabled = False ' Cowl
                        CollarBtns(40).Enabled = False ' Band Pointed Notch
                        CollarBtns(11).Enabled = False 'Band Notch with button
                    End If
                    ' Reset collar selection if not one of the available collars
                    Select Case udtStyle.CollarStyle
                        ' A collar style outside 9, 11, 23, 29, 38 and 40 is cleared.
                        Case 9, 11, 23, 29, 38, 40 'foldthrough
                        Case Else
                            ResetCollarOption()
                    End Select
                Case 1 ' Round
                    EnableCollarStyles(False)
                    CollarBtns(0).Enabled = True 'None 
                    CollarBtns(38).Enabled = True ' Mandarin
                    CollarBtns(1).Enabled = True ' Shirt
                    CollarBtns(2).Enabled = True ' Semi
                    CollarBtns(4).Enabled = True ' Convertible
                    CollarBtns(5).Enabled = True ' Polo
                    CollarBtns(6).Enabled = True ' Convertible Sport
                    CollarBtns(7).Enabled = True ' Band Collar
                    CollarBtns(36).Enabled = True ' Notch
                    CollarBtns(30).Enabled = True ' Semi stand
                    CollarBtns(35).Enabled = True ' Open stand
                    CollarBtns(8).Enabled = True ' Button Tab
                    CollarBtns(37).Enabled = True ' Layered-Folded Collar
                    CollarBtns(41).Enabled = True ' Cowl Lapel
                    CollarBtns(29).Enabled = True ' Band Shirt
                    CollarBtns(23).Enabled = True 'Band Notch Shirt
                    CollarBtns(10).Enabled = True 'Pointed Shirt
                    CollarBtns(12).Enabled = True 'Pointed Semi
                    CollarBtns(22).Enabled = True 'Pointed Wide
                    CollarBtns(13).Enabled = True 'Pointed Rounded
                    CollarBtns(14).Enabled = True 'Pointed Sport
                    CollarBtns(16).Enabled = True ' Contrast Band
                    CollarBtns(39).Enabled = True 'Contrast Inset Band
                    CollarBtns(17).Enabled = True 'Square
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 3 Or udtStyle.UClosure = 5 Then
                        CollarBtns(9).Enabled = True ' Cowl

                        CollarBtns(40).Enabled = True ' Band Pointed Notch
                        CollarBtns(11).Enabled = True 'Band Notch with button
                    Else
                        CollarBtns(9).Enabled = False ' Cowl
                        CollarBtns(40).Enabled = False ' Band Pointed Notch
                        CollarBtns(11).Enabled = False 'Band Notch with button
                    End If
                    ' Only 18 through 22, 24, 25 and 34 are cleared. Other stored collars stay
                    ' whether or not their button is enabled here.
                    Select Case udtStyle.CollarStyle
                        Case 18 To 22, 24, 25, 34
                            ResetCollarOption()
                    End Select

                Case 2 ' Bateau
                    EnableCollarStyles(False)
                    CollarBtns(0).Enabled = True 'None
                    CollarBtns(1).Enabled = True ' Shirt
                    CollarBtns(2).Enabled = True ' Semi
                    CollarBtns(4).Enabled = True '\ 
                    CollarBtns(5).Enabled = True ' Polo
                    CollarBtns(6).Enabled = True '
                    CollarBtns(7).Enabled = True ' Band Collar
                    CollarBtns(36).Enabled = True ' Notch

                    CollarBtns(30).Enabled = True ' Semi Stand
                    CollarBtns(35).Enabled = True ' Open Stand

                    CollarBtns(8).Enabled = True ' Button Tab
                    CollarBtns(37).Enabled = True
                    CollarBtns(12).Enabled = True 'Pointed Semi
                    CollarBtns(22).Enabled = True 'Pointed Wide
                    CollarBtns(10).Enabled = True 'Pt Shirt
                    Select Case udtStyle.CollarStyle
                        Case 18 To 22, 24, 25, 34
                            ResetCollarOption()
                    End Select

                Case 4, 5 ' Square, Sweetheart
                    EnableCollarStyles(False)
                    Select Case udtStyleText.UStyle
                        ' Only UStyle is checked here, while the Scoop case also checks
                        ' BodiceStyle.
                        Case "Spaghetti Strap"
                            bYoke = False
                        Case Else
                            bYoke = True
                    End Select
                    CollarBtns(0).Enabled = True ' None ' Mandalin
                    CollarBtns(18).Enabled = bYoke ' Yoke
                    CollarBtns(19).Enabled = bYoke ' twraps
                    CollarBtns(20).Enabled = bYoke ' belt
                    CollarBtns(21).Enabled = bYoke ' point tie
                    CollarBtns(22).Enabled = bYoke ' costume yoke
                    CollarBtns(29).Enabled = bYoke ' Band Shirt
                    CollarBtns(3).Enabled = bYoke ' Lapel
                    CollarBtns(38).Enabled = bYoke ' Mandalin
                    CollarBtns(1).Enabled = True ' Shirt
                    CollarBtns(2).Enabled = True ' Semi
                    CollarBtns(4).Enabled = True '\ 
                    CollarBtns(6).Enabled = True '
                    CollarBtns(7).Enabled = True ' Band Collar
                    CollarBtns(36).Enabled = True ' Notch 
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 3 Or udtStyle.UClosure = 5 Then
                        CollarBtns(40).Enabled = True ' Band Pointed Notch
                    Else
                        CollarBtns(40).Enabled = False ' Band Pointed Notch
                    End If
                    Select Case udtStyle.CollarStyle
                        ' The listed collar styles are kept; any other is cleared, even during a
                        ' style load.
                        Case 0, 1, 2, 3, 4, 6, 7, 19 To 23, 29, 33, 36, 38
                        Case Else
                            ResetCollarOption()
                    End Select

                Case 3 ' Scoop
                    EnableCollarStyles(False)
                    CollarBtns(0).Enabled = True ' None \
                    CollarBtns(24).Enabled = True ' Tab
                    CollarBtns(29).Enabled = True ' Band Shirt
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 3 Or udtStyle.UClosure = 5 Then ' Face or let closure only
                        CollarBtns(40).Enabled = True ' Band Pointed Notch
                    Else
                        CollarBtns(40).Enabled = False ' Band Pointed Notch
                    End If
                    'Why??????
                    If udtStyle.CollarStyle <> 24 And udtStyle.CollarStyle <> 29 Then ResetCollarOption()
                    If udtStyleText.UStyle = "Spaghetti Strap" Or udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                        CollarBtns(38).Enabled = True ' Mandalin???
                        CollarBtns(24).Enabled = False ' Tab
                        CollarBtns(29).Enabled = False ' Band Shirt
                    Else
                        CollarBtns(24).Enabled = True ' Tab
                        ' Unless on option screen -- can reset option???
                        If udtStyle.CollarStyle <> 24 And udtStyle.CollarStyle <> 29 Then ResetCollarOption()
                    End If
                ' These front necklines offer no collar buttons, but the stored collar is not
                ' cleared here.
                Case 6, 8, 16, 19, 20, 27, 28, 29
                    EnableCollarStyles(False)
                ' Case Is = 9 matches only 9.
                Case Is = 9 ' Offset
                    EnableCollarStyles(False)
                    CollarBtns(0).Enabled = True
                    CollarBtns(25).Enabled = True
                    If udtStyle.CollarStyle <> 25 And udtStyle.CollarStyle <> 0 Then ResetCollarOption()
                Case 17, 24 'Mandarin,turtleneck
                    EnableCollarStyles(False)
                    ' This enables the width combo, not a collar button; all collar buttons stay
                    ' disabled.
                    cmbCollar.Enabled = True ' Mandarin
                Case 10 To 12 ' V neck
                    EnableCollarStyles(False)
                    CollarBtns(0).Enabled = True  ' \
                    CollarBtns(1).Enabled = True ' Shirt
                    CollarBtns(2).Enabled = True ' Semi
                    CollarBtns(4).Enabled = True '\ 
                    CollarBtns(5).Enabled = True ' Polo
                    CollarBtns(6).Enabled = True '
                    CollarBtns(7).Enabled = True ' Band Collar
                    CollarBtns(30).Enabled = True ' Semi Stand
                    CollarBtns(35).Enabled = True ' Open Stand
                    CollarBtns(36).Enabled = True ' Notch
                    CollarBtns(37).Enabled = True ' Layered-Folded Collar
                    CollarBtns(41).Enabled = True ' Cowl Lapel
                    CollarBtns(8).Enabled = True ' Button Tab
                    CollarBtns(12).Enabled = True ' pointed semi

                    CollarBtns(16).Enabled = True 'Contrast Band
                    CollarBtns(39).Enabled = True 'Contrast Inset Band
                    CollarBtns(17).Enabled = True 'Square
                    Select Case udtStyle.CollarStyle
                        Case 3, 9 To 11, 13 To 15, 18 To 29, 32 To 34
                            ResetCollarOption()
                    End Select
            End Select
            ' Set front for classic with V neck shirt hmm..or disable in options window???????
            Select Case udtStyleText.UStyle
                ' This runs after the neckline cases, so Bodysuit never gets Cowl, Band Pointed
                ' Notch, Band Notch or Lapel, whatever the neckline enabled.
                Case "Bodysuit"
                    CollarBtns(9).Enabled = False
                    CollarBtns(40).Enabled = False
                    CollarBtns(11).Enabled = False
                    CollarBtns(3).Enabled = False
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

End Module
