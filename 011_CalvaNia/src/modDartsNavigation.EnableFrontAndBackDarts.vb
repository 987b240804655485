' Sets which front dart, back dart and front torso dart option buttons and related controls can be
' used, based on the current style state in udtStyle, udtStyleText, giGarmentType and gbLoadStyle.
' Each routine first gives its buttons a baseline state and then applies rules for neckline,
' length, garment type and dart choice in turn, so a button ends up disabled if any later rule
' turns it off. Whenever a rule disables the option currently held in udtStyle.FDarts or
' udtStyle.BDarts, the matching ResetFrontDartOption or ResetBackDartOption call follows, so a
' disabled choice is not left selected. EnableFrontTorsoDarts also writes NumFTorsoDarts and
' NumFWaistDarts back into udtStyle unless a style is being loaded. Any exception is passed to
' GeneralError with the failing routine's name rather than raised to the caller.
Partial Module modDartsNavigation
    ''' <summary>
    ''' bEnabled is the baseline for all front dart buttons, indices 0 to 16; the rules below only
    ''' narrow it, except that front neckline 22 turns button 9 on.
    ''' </summary>
    Friend Sub EnableFrontDarts(bEnabled As Boolean)

        'alter menu based on user options

        Try

            ' Baseline pass: every front dart button follows bEnabled before any restriction is
            ' applied.
            UFDartBtns(0).Enabled = bEnabled
            UFDartBtns(1).Enabled = bEnabled
            UFDartBtns(16).Enabled = bEnabled
            UFDartBtns(2).Enabled = bEnabled
            UFDartBtns(3).Enabled = bEnabled
            UFDartBtns(4).Enabled = bEnabled
            UFDartBtns(5).Enabled = bEnabled
            UFDartBtns(6).Enabled = bEnabled
            UFDartBtns(7).Enabled = bEnabled
            UFDartBtns(8).Enabled = bEnabled
            UFDartBtns(9).Enabled = bEnabled
            UFDartBtns(12).Enabled = bEnabled
            UFDartBtns(13).Enabled = bEnabled
            UFDartBtns(10).Enabled = bEnabled
            UFDartBtns(11).Enabled = bEnabled
            UFDartBtns(14).Enabled = bEnabled
            UFDartBtns(15).Enabled = bEnabled

            'If using style calculator, skip the next sub (it alters darts
            If gbLoadStyle = False Then

                ' Runs only when gbLoadStyle is False, so a loaded style keeps its saved dart
                ' choice here. FDarts 3 is always reset; FDarts 6 is reset only when
                ' gbSetFrontNeck is set and FNeckline is neither 1 nor 2.
                Select Case udtStyle.FDarts

                    Case 3
                        ResetFrontDartOption()

                    Case 6 ' Fitted Shape

                        If gbSetFrontNeck Then
                            If udtStyle.FNeckline <> 1 And udtStyle.FNeckline <> 2 Then
                                ResetFrontDartOption()
                            End If
                        End If

                End Select
            End If


            ' FDarts 0 turns off the five dart detail combo boxes; any other value turns them all
            ' on, whatever bEnabled is.
            Select Case udtStyle.FDarts
                Case 0
                    cmbDartOverride.Enabled = False
                    cmbBraSize.Enabled = False
                    cmbDartPtHorz.Enabled = False
                    cmbDartPtVert.Enabled = False
                    cmbShoulderDartPos.Enabled = False
                Case Else
                    cmbDartOverride.Enabled = True
                    cmbBraSize.Enabled = True
                    cmbDartPtHorz.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbShoulderDartPos.Enabled = True

            End Select


            'dart shape specs
            Select Case udtStyle.FDarts
                ' udtStyle.FDarts is read again here, so any change made by a reset call above
                ' decides which branch runs. Values 8 to 13 always disable the dart shape
                ' controls, while all others follow bEnabled.
                Case 8, 9, 10, 11, 12, 13


                    EnableFrontDartShapes(False)


                Case Else
                    EnableFrontDartShapes(bEnabled)
            End Select

            'disables sleeveless for Sheath
            If udtStyleText.UStyle = "Sleeveless" Then
                ' Applied after the baseline, so button 10 stays off for a "Sleeveless" UStyle
                ' even when bEnabled is True.
                UFDartBtns(10).Enabled = False
            End If

            'Adjust checkings if gbSetFrontNeck is set -------------------------------
            Select Case giGarmentType

                ' Length rules apply only to Top and Jumpsuit. Other garment types skip this
                ' block, and ULength values other than 0 to 3 leave the buttons unchanged.
                Case GarmentTypes.Top, GarmentTypes.Jumpsuit
                    Select Case udtStyle.ULength

                        Case 0  'hips

                            'remove shoulder dart
                            UFDartBtns(10).Enabled = False
                            ' Example: with ULength 0 and FDarts 14, button 14 is disabled here
                            ' and 14 is in the reset list below, so ResetFrontDartOption is
                            ' called.
                            UFDartBtns(14).Enabled = False
                            UFDartBtns(15).Enabled = False
                            UFDartBtns(11).Enabled = False
                            UFDartBtns(13).Enabled = False
                            UFDartBtns(16).Enabled = False

                            ' FDarts 16 is not in this list, so a selected 16 is not reset here,
                            ' although its button is disabled above.
                            Select Case udtStyle.FDarts
                                Case 10, 11, 13, 14, 15
                                    ResetFrontDartOption()

                            End Select

                        ' Only button 16 is removed at this length, and no reset follows.
                        Case 1 'below hips

                            'remove bust dart
                            UFDartBtns(16).Enabled = False

                        Case 2 'thigh

                            'remove bust dart and shoulder dart
                            UFDartBtns(0).Enabled = False
                            ' Example: a Top with ULength 2 and FDarts 3 has button 3 disabled
                            ' here, and 3 is in the reset list below, so the selection is reset.
                            UFDartBtns(3).Enabled = False

                            UFDartBtns(2).Enabled = False
                            UFDartBtns(10).Enabled = False
                            UFDartBtns(14).Enabled = False
                            UFDartBtns(15).Enabled = False
                            UFDartBtns(16).Enabled = False

                            Select Case udtStyle.FDarts
                                Case 0, 2, 3, 10, 14, 15
                                    ResetFrontDartOption()

                            End Select
                        Case 3 'knee

                            'remove bust dart and shoulder dart

                            UFDartBtns(0).Enabled = False
                            UFDartBtns(2).Enabled = False
                            UFDartBtns(10).Enabled = False
                            UFDartBtns(14).Enabled = False
                            UFDartBtns(15).Enabled = False
                            UFDartBtns(16).Enabled = False

                            Select Case udtStyle.FDarts
                                Case 0, 2, 10, 14, 15
                                    ResetFrontDartOption()

                            End Select

                    End Select
            End Select

            'For certain front necklines, prevents selecting neck dart and front torso dart
            Select Case udtStyle.FNeckline

                ' The front neckline rules run last, so they override earlier enabling but never
                ' re-enable a button a length rule disabled, except button 9 under neckline 22.
                Case 23 ' Crossover Square
                    ' bEnabled is a ByVal copy, so this assignment has no effect on the caller.
                    bEnabled = False
                    UFDartBtns(4).Enabled = False
                    UFDartBtns(6).Enabled = False
                    UFDartBtns(8).Enabled = False
                    UFDartBtns(9).Enabled = False
                    UFDartBtns(12).Enabled = False
                    UFDartBtns(13).Enabled = False
                    UFDartBtns(10).Enabled = False
                  ' Each reset list matches the buttons disabled above it, so a selection that can
                  ' no longer be clicked is cleared.
                  Select Case udtStyle.FDarts
                        Case 4, 6, 8, 9, 10, 12, 13
                            ResetFrontDartOption()

                    End Select

                Case 22 'Crossover Surplice
                    bEnabled = False
                    UFDartBtns(4).Enabled = False
                    UFDartBtns(6).Enabled = False
                    UFDartBtns(8).Enabled = False
                    ' Explicitly set to True, so button 9 is enabled for this neckline even when
                    ' the caller passed bEnabled False or a length rule disabled it.
                    UFDartBtns(9).Enabled = True
                    UFDartBtns(12).Enabled = False
                    UFDartBtns(13).Enabled = False
                    UFDartBtns(10).Enabled = False

                  Select Case udtStyle.FDarts
                        ' Unlike neckline 23, FDarts 9 is not reset here because button 9 stays
                        ' available.
                        Case 4, 6, 8, 10, 12, 13
                            ResetFrontDartOption()

                    End Select


                Case 13, 14 ' Wrap over, Wrap Square
                    ' bEnabled is forced to False, so the three buttons below are disabled
                    ' whatever the caller passed.
                    bEnabled = False
                    UFDartBtns(6).Enabled = bEnabled
                    UFDartBtns(7).Enabled = bEnabled
                    UFDartBtns(12).Enabled = bEnabled

                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                            ResetFrontDartOption()
                    End Select

                ' All seventeen front dart buttons are disabled, and the current front dart option
                ' is reset unconditionally, whatever FDarts holds.
                Case 8, 20, 21 ' Bodice Like to Hip Line
                    bEnabled = False
                    UFDartBtns(0).Enabled = bEnabled
                    UFDartBtns(1).Enabled = bEnabled
                    UFDartBtns(16).Enabled = bEnabled
                    UFDartBtns(2).Enabled = bEnabled
                    UFDartBtns(3).Enabled = bEnabled
                    UFDartBtns(4).Enabled = bEnabled
                    UFDartBtns(5).Enabled = bEnabled
                    UFDartBtns(6).Enabled = bEnabled
                    UFDartBtns(7).Enabled = bEnabled
                    UFDartBtns(8).Enabled = bEnabled
                    UFDartBtns(9).Enabled = bEnabled
                    UFDartBtns(12).Enabled = bEnabled
                    UFDartBtns(13).Enabled = bEnabled
                    UFDartBtns(10).Enabled = bEnabled
                    UFDartBtns(11).Enabled = bEnabled
                    UFDartBtns(14).Enabled = bEnabled
                    UFDartBtns(15).Enabled = bEnabled
                    ResetFrontDartOption()

                ' Same result as necklines 8, 20 and 21, except the reset runs before the buttons
                ' are disabled.
                Case 24, 25 'Bodice Like to High Hip, Bodice Like of Mid Thigh
                    ResetFrontDartOption()
                    bEnabled = False
                    UFDartBtns(0).Enabled = bEnabled
                    UFDartBtns(1).Enabled = bEnabled
                    UFDartBtns(16).Enabled = bEnabled
                    UFDartBtns(2).Enabled = bEnabled
                    UFDartBtns(3).Enabled = bEnabled
                    UFDartBtns(4).Enabled = bEnabled
                    UFDartBtns(5).Enabled = bEnabled
                    UFDartBtns(6).Enabled = bEnabled
                    UFDartBtns(7).Enabled = bEnabled
                    UFDartBtns(8).Enabled = bEnabled
                    UFDartBtns(9).Enabled = bEnabled
                    UFDartBtns(12).Enabled = bEnabled
                    UFDartBtns(13).Enabled = bEnabled
                    UFDartBtns(10).Enabled = bEnabled
                    UFDartBtns(11).Enabled = bEnabled
                    UFDartBtns(14).Enabled = bEnabled
                    UFDartBtns(15).Enabled = bEnabled
                Case 29 'Sculpted Square on Mid Thigh

                    ' Button 3 is disabled only for Separate, Dress and Coat, but FDarts 3 is
                    ' still in the reset list below for every garment type.
                    Select Case giGarmentType
                        Case GarmentTypes.Separate, GarmentTypes.Dress, GarmentTypes.Coat

                            UFDartBtns(3).Enabled = False
                    End Select

                    UFDartBtns(7).Enabled = False
                    UFDartBtns(6).Enabled = False
                    UFDartBtns(12).Enabled = False
                    UFDartBtns(10).Enabled = False
                    UFDartBtns(11).Enabled = False
                    UFDartBtns(13).Enabled = False

                  Select Case udtStyle.FDarts
                        Case 3, 6, 7, 10, 11, 12, 13
                            ResetFrontDartOption()

                    End Select

                ' Only buttons 6, 7 and 12 are removed, and the other buttons keep the state set
                ' above.
                Case 7, 15, 30 ' Wrap Halter, Pull Belt, Tie Sash
                    UFDartBtns(7).Enabled = False
                    UFDartBtns(6).Enabled = False
                    UFDartBtns(12).Enabled = False
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                            ResetFrontDartOption()
                    End Select
            End Select
            'End of Evaluation---------------------------------------------------

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try

    End Sub


    ''' <summary>
    ''' Back dart buttons 0 to 9 are set by front neckline first, then narrowed by back neckline and
    ''' Jumpsuit length, so later blocks only disable.
    ''' </summary>
    Friend Sub EnableBackDarts(bEnabled As Boolean)

        'alter menu based on user options and neckline

        Try
            Select Case udtStyle.FNeckline

                ' The reset here depends on the back dart option. Any back dart option other than
                ' 0 or 6 resets the choice.
                Case 22 '   Crossover Surplice - for back neckline, available to center back and none

                    ' For this neckline only buttons 0 and 6 end up enabled, whatever bEnabled is.
                    UBDartBtns(1).Enabled = False
                    UBDartBtns(2).Enabled = False
                    UBDartBtns(3).Enabled = False
                    UBDartBtns(4).Enabled = False
                    UBDartBtns(9).Enabled = False
                    UBDartBtns(5).Enabled = False
                    UBDartBtns(7).Enabled = False
                    UBDartBtns(8).Enabled = False

                    UBDartBtns(0).Enabled = True
                    UBDartBtns(6).Enabled = True


                    Select Case udtStyle.BDarts
                        Case 0, 6
                            'nop
                        Case Else
                            ResetBackDartOption()
                    End Select

                Case 4, 17, 19, 33 'Bateau, Wide Bateau, Sweetheart, Deep Sweetheart
                    ' bEnabled is first set False and then True, so buttons 0, 5, 6, 7 and 8 are
                    ' enabled regardless of the caller. Because bEnabled stays True, the shape
                    ' controls below are also enabled unless BDarts is 5 to 8.
                    bEnabled = False
                    UBDartBtns(1).Enabled = False
                    UBDartBtns(2).Enabled = False
                    UBDartBtns(3).Enabled = False
                    UBDartBtns(4).Enabled = False
                    UBDartBtns(9).Enabled = False
                    bEnabled = True

                    UBDartBtns(0).Enabled = bEnabled
                    UBDartBtns(5).Enabled = bEnabled
                    UBDartBtns(6).Enabled = bEnabled
                    UBDartBtns(7).Enabled = bEnabled
                    UBDartBtns(8).Enabled = bEnabled

                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4, 9
                            ResetBackDartOption()
                    End Select

                Case 7, 15, 20, 21 'Open Halter, Tie belt, Vee to Below Hips, Vee to Hips

                    ' Same pattern as the case above, but button 7 is disabled and button 9
                    ' enabled. bEnabled again stays True for the shape call below.
                    UBDartBtns(1).Enabled = False
                    UBDartBtns(2).Enabled = False
                    UBDartBtns(3).Enabled = False
                    UBDartBtns(4).Enabled = False
                    UBDartBtns(7).Enabled = False
                    bEnabled = True

                    UBDartBtns(0).Enabled = bEnabled
                    UBDartBtns(5).Enabled = bEnabled
                    UBDartBtns(6).Enabled = bEnabled
                    UBDartBtns(9).Enabled = bEnabled
                    UBDartBtns(8).Enabled = bEnabled

                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4, 7
                            ResetBackDartOption()
                    End Select

                Case Else

                    ' Only the fallback case lets the caller's bEnabled control all ten back
                    ' buttons.
                    UBDartBtns(0).Enabled = bEnabled
                    UBDartBtns(1).Enabled = bEnabled
                    UBDartBtns(2).Enabled = bEnabled
                    UBDartBtns(3).Enabled = bEnabled
                    UBDartBtns(4).Enabled = bEnabled
                    UBDartBtns(5).Enabled = bEnabled
                    UBDartBtns(6).Enabled = bEnabled
                    UBDartBtns(7).Enabled = bEnabled
                    UBDartBtns(8).Enabled = bEnabled
                    UBDartBtns(9).Enabled = bEnabled

                    ' The two back dart combo boxes are disabled only when bEnabled is False and
                    ' no style is loading; the neckline cases above leave them as they were.
                    If bEnabled = False And gbLoadStyle = False Then
                        cmbBShoulderDartLen.Enabled = False
                        cmbBTorsoDartPosition.Enabled = False
                    Else
                        cmbBShoulderDartLen.Enabled = True
                        cmbBTorsoDartPosition.Enabled = True
                    End If
            End Select


            ' bEnabled here may have been forced to True by the neckline cases above. BDarts 5 to
            ' 8 always disable the back dart shape controls.
            Select Case udtStyle.BDarts
                Case 5, 6, 7, 8

                    EnableBackDartShapes(False)


                Case Else

                    EnableBackDartShapes(bEnabled)
            End Select

            'disable back neck dart for restrictive necklines
            If udtStyle.BNeckline <> 1 Then

                ' This runs after the neckline cases, so it overrides button 7 being enabled for
                ' necklines 4, 17, 19 and 33 whenever BNeckline is not 1.
                UBDartBtns(2).Enabled = False
                UBDartBtns(4).Enabled = False
                UBDartBtns(7).Enabled = False
                Select Case udtStyle.BDarts
                    Case 2, 4, 7
                        ResetBackDartOption()
                End Select

            End If

            Select Case giGarmentType
                Case GarmentTypes.Jumpsuit

                    ' For a Jumpsuit with ULength 0, button 8 is removed and a selected BDarts 8
                    ' is reset; other garment types and lengths are not changed here.
                    Select Case udtStyle.ULength
                        Case 0 'shorts
                            UBDartBtns(8).Enabled = False
                            Select Case udtStyle.BDarts
                                Case 8
                                    ResetBackDartOption()
                            End Select
                    End Select

            End Select


        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' iSelected is the caller's proposed number of front torso darts. The rules below may replace
    ''' it, with the last matching rule winning, and it is stored and used as a button index only
    ''' when gbLoadStyle is False.
    ''' </summary>
    Friend Sub EnableFrontTorsoDarts(bEnabled As Boolean, iSelected As Integer)

        'Restricts number of torso/waist darts
        Const SEPARATE_FRONT_TORSODARTS As Integer = 0
        ' The two constants hold the counts 0 and 1 and are also used as case labels in the pleat
        ' logic below.
        Const JUMPSUIT_FRONT_TORSODARTS As Integer = 1

        Try

            ' Baseline pass: all five torso dart count buttons follow bEnabled.
            FTorsoDartBtns(0).Enabled = bEnabled
            FTorsoDartBtns(1).Enabled = bEnabled
            FTorsoDartBtns(2).Enabled = bEnabled
            FTorsoDartBtns(3).Enabled = bEnabled
            FTorsoDartBtns(4).Enabled = bEnabled

            If gbLoadStyle = False Then
                Select Case udtStyle.ULength
                    ' ULength 3 disables every count button but keeps the caller's iSelected.
                    ' ULength 2 also forces the count to 1.
                    Case 3

                        FTorsoDartBtns(0).Enabled = False 'shoulder to above high hip
                        FTorsoDartBtns(1).Enabled = False 'to thigh
                        FTorsoDartBtns(2).Enabled = False 'below thigh
                        FTorsoDartBtns(3).Enabled = False 'skirted
                        FTorsoDartBtns(4).Enabled = False 'wide skirt

                    Case 2
                        FTorsoDartBtns(0).Enabled = False 'shoulder to above high hip
                        FTorsoDartBtns(1).Enabled = False 'to thigh
                        FTorsoDartBtns(2).Enabled = False 'below thigh
                        FTorsoDartBtns(3).Enabled = False 'skirted
                        FTorsoDartBtns(4).Enabled = False 'wide skirt

                        iSelected = JUMPSUIT_FRONT_TORSODARTS  '1 above high hip 

                End Select
            End If
            'remove torso darts

            Select Case udtStyle.FDarts
                ' The FDarts rules run after the length rules, so they override any count set
                ' there.
                Case 11
                    iSelected = SEPARATE_FRONT_TORSODARTS

                Case 10 '0 + SHOULDER DART
                    ' Buttons 0 and 1 are re-enabled even if the ULength rules or bEnabled turned
                    ' them off.
                    FTorsoDartBtns(0).Enabled = True
                    FTorsoDartBtns(1).Enabled = True

                    iSelected = JUMPSUIT_FRONT_TORSODARTS   '1 above high hip-+ side dart

                Case 13 ' + SHOULDER DARTs

                    ' Example: FDarts 13 with ULength 0 disables all five buttons and sets
                    ' iSelected to 2. The store below then checks button 2 even though it is
                    ' disabled.
                    FTorsoDartBtns(0).Enabled = False
                    FTorsoDartBtns(1).Enabled = False
                    FTorsoDartBtns(2).Enabled = False
                    FTorsoDartBtns(3).Enabled = False
                    FTorsoDartBtns(4).Enabled = False

                    If udtStyle.ULength = 3 Then 'above high hip

                        iSelected = JUMPSUIT_FRONT_TORSODARTS   ' 1

                    Else
                        iSelected = 2 'to thigh
                    End If
            End Select

            '' Does not work with belted front style
            If udtStyle.BeltedFront = True Then

                ' A belted front caps the choice at buttons 0 and 1 and forces a count of 1,
                ' overriding the FDarts rules above.
                FTorsoDartBtns(2).Enabled = False
                FTorsoDartBtns(3).Enabled = False
                FTorsoDartBtns(4).Enabled = False
                iSelected = JUMPSUIT_FRONT_TORSODARTS
            End If
            ' Does not apply to strapless
            Select Case udtStyleText.UStyle


                ' Checked after the belted rule, so a "Strapless" UStyle wins. Only buttons 1 and
                ' 2 stay enabled, and the count is forced to 1.
                Case "Strapless"
                    'only apply one on one side 
                    FTorsoDartBtns(0).Enabled = False
                    FTorsoDartBtns(1).Enabled = True
                    FTorsoDartBtns(2).Enabled = True
                    FTorsoDartBtns(3).Enabled = False
                    FTorsoDartBtns(4).Enabled = False
                    iSelected = JUMPSUIT_FRONT_TORSODARTS

            End Select
            If gbLoadStyle = False Then
                ' iSelected is used directly as an index into FTorsoDartBtns, so it must be 0 to
                ' 4. Anything else throws and is handled by GeneralError.
                udtStyle.NumFTorsoDarts = iSelected 'user torso number based on conditions above
                FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            End If

            'set waist darts the same as the torso darts
            Select Case giGarmentType
                ' This copy runs even while a style is loading, using whatever NumFTorsoDarts
                ' already holds. Top and Jumpsuit copy only for ULength 0, 3 or 4, so other
                ' lengths keep their previous NumFWaistDarts.
                Case GarmentTypes.Separate, GarmentTypes.Dress, GarmentTypes.Coat
                    udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                Case GarmentTypes.Top, GarmentTypes.Jumpsuit

                    Select Case udtStyle.ULength
                        Case 0, 3, 4
                            udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts

                    End Select
            End Select


            'disable vertex calculation for closed fitted and bustier
            Select Case udtStyle.FDarts
                ' For FDarts 8, 9, 12 and 13, both dart length combo boxes stay enabled regardless
                ' of bEnabled. Only the pleat checkbox depends on the torso dart count.
                Case 8, 9, 12, 13
                    Select Case udtStyle.NumFTorsoDarts

                        ' A count of 0 or 1 turns pleats off in both the style and the checkbox.
                        ' Example: ULength 2 gives a count of 1 here, so pleats are cleared and
                        ' locked.
                        Case JUMPSUIT_FRONT_TORSODARTS, SEPARATE_FRONT_TORSODARTS

                            'if 1 then center, otherwise none 
                            udtStyle.FWaistPleats = False  'don't allow pleats
                            chkFWaistPleats.Enabled = False 'disable pleats option
                            chkFWaistPleats.Checked = False
                        Case Else

                            chkFWaistPleats.Enabled = bEnabled 'AlllowPleateds
                    End Select

                    cmbFLDartLength.Enabled = True
                    cmbFUDartLength.Enabled = True
                Case Else

                    ' For all other FDarts values, the length combo boxes follow bEnabled. The
                    ' pleat rule is the same as in the branch above.
                    cmbFLDartLength.Enabled = bEnabled
                    cmbFUDartLength.Enabled = bEnabled
                    Select Case udtStyle.NumFTorsoDarts

                        Case JUMPSUIT_FRONT_TORSODARTS, SEPARATE_FRONT_TORSODARTS
                            udtStyle.FWaistPleats = False  'don't allow pleats
                            chkFWaistPleats.Enabled = False 'disable pleats option
                            chkFWaistPleats.Checked = False
                        Case Else

                            chkFWaistPleats.Enabled = bEnabled 'AlllowPleateds
                    End Select

            End Select

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try

    End Sub


End Module
