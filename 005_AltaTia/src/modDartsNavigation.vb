''' <summary>
''' Keeps the garment-definition controls in line with the dart choices stored in the shared
''' udtStyle and udtStyleText records. It enables or disables the dart, torso-dart, waist-dart,
''' pleat, neckline, sleeve and leotard leg-cut controls, and resets stored options that are no
''' longer allowed. The ByStyle methods branch on the style name in udtStyleText.UStyle and then
''' call the EnableXxx(bEnabled) setters, which switch fixed indices of control arrays.
''' SetFrontDartStyles and SetBackDartStyles apply the follow-on rules after a dart choice, and
''' SetFrontTorsoDarts and SetBackTorsoDarts apply the pleat rules after a torso dart count. Several
''' resets are skipped while gbLoadStyle is True, so stored values survive a style load. Most
''' methods catch errors and pass them, with the method name, to GeneralError or
''' GeneralErrorNoDialog.
''' </summary>
Module modDartsNavigation
    ''' <summary>
    ''' Re-applies every rule that follows from udtStyle.FDarts: necklines, torso darts, waist
    ''' pleats, sleeve choices and leotard leg cuts. Each rule both disables controls and moves a
    ''' stored choice that has become invalid onto an allowed value.
    ''' </summary>
    Friend Sub SetFrontDartStyles()

        Try

            ' The flag is raised before any control is touched and lowered at the end, so it reads
            ' True during every control change made below.
            gbSetFrontDarts = True

            ' Necklines are re-enabled by style first, so the neckline disabling in Case 1 is
            ' applied on top of that and is not undone by it.
            If gbSetFrontNeck = False Then
                EnableFrontNecklinesByStyle()
            End If

            ' IF NOT FRONT BELTED - SET DARTS
            If udtStyle.BeltedFront = False And udtStyle.ULength <> 3 Then
                EnableFrontTorsoDartsByStyle()
            End If

            ' FDarts 1 limits the necklines and turns pleats off. FDarts 2 removes sleeves 16 and
            ' 20 and turns pleats off. Any other value leaves these controls as the calls above
            ' set them.
            Select Case udtStyle.FDarts

                Case 1 ' ONE
                    FNeckBtns(4).Enabled = False ' V
                    FNeckBtns(17).Enabled = False ' H
                    FNeckBtns(7).Enabled = False ' SQ
                    FNeckBtns(8).Enabled = False ' CIRC
                    FNeckBtns(19).Enabled = False ' Boat

                    ' IF NECKLINE OPTION = OPTION TO DISABLE THEN RESET OPTION TO 1 AND DISABLE OPTION
                    Select Case udtStyle.FNeckline

                        ' The disabled neckline buttons use the same indices as the FNeckline
                        ' values, so a stored neckline of 4, 7, 8, 17 or 19 would point at a
                        ' disabled button and must be reset.
                        Case 4, 7, 8, 17, 19 ' OPTION TO DISABLE

                            ResetFrontNecklineOption()

                    End Select

                    ' The pleat control, its check mark and the stored flag are cleared together,
                    ' so the screen and udtStyle cannot disagree.
                    chkFWaistPleats.Enabled = False
                    chkFWaistPleats.Checked = False
                    udtStyle.FWaistPleats = False

                Case 2 ' BOTH

                    SleeveBtns(16).Enabled = False ' NO DART
                    SleeveBtns(20).Enabled = False ' DOLMAN
                    ' CHECK IF SLEEVE = NO DART OR DOLMAN AND RESET TO NONE
                    If udtStyle.SleeveStyle = 16 Or udtStyle.SleeveStyle = 20 Then
                        If udtStyle.SleeveStyle = 20 Then gdCapDiff = 0
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        ' The sleeve button array is indexed by the SleeveStyle value itself, so
                        ' checking the button at the new value selects "No Sleeve".
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End If

                    chkFWaistPleats.Enabled = False
                    chkFWaistPleats.Checked = False
                    udtStyle.FWaistPleats = False

                Case Else

            End Select

            ' BELTED FRONT STYLES BEGIN HERE
            Select Case udtStyleText.UStyle

                ' The leotard rule is repeated in SetBackDartStyles, so the ankle and floor cuts
                ' stay consistent whichever side's darts changed last.
                Case "Leotard"  ' ONLY BELTED STYLE WITH RQRMNTS FOR DARTS

                    ' A dart on either side blocks leg cuts 5 and 6. With no darts on both sides,
                    ' the two cuts are enabled again.
                    If udtStyle.FDarts > 0 Or udtStyle.BDarts > 0 Then  ' 1 or 2

                        LeotardLegCutBtns(5).Enabled = False ' ANKLE
                        LeotardLegCutBtns(6).Enabled = False ' FLOOR

                        '  SET DEFAULT IF NECESSARY
                        If udtStyle.LeotardLegStyle = 5 Or udtStyle.LeotardLegStyle = 6 Then
                            ' A stored leg style of 5 or 6 falls back to 1 (Hip Cut), so the
                            ' stored value never points at a disabled button.
                            udtStyle.LeotardLegStyle = 1
                            udtStyleText.LeotardLegStyle = "Hip Cut"
                            LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
                        End If

                    Else
                        LeotardLegCutBtns(5).Enabled = True ' ANKLE
                        LeotardLegCutBtns(6).Enabled = True ' FLOOR
                    End If

            End Select

            ' This catches BDarts = 2 when the front is not 2. Example: FDarts 1, BDarts 2 and
            ' SleeveStyle 20 gives sleeve 0, "No Sleeve" and gdCapDiff 0. Sleeve 16 is not reset
            ' here.
            If udtStyle.FDarts = 2 Or udtStyle.BDarts = 2 Then
                ' IF SLEEVE = DOLMAN OR NO DART THEN SET TO NONE
                If udtStyle.SleeveStyle = 20 Then      ' NO DART SLEEVE OPTION
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    gdCapDiff = 0
                End If
            End If

            gbSetFrontDarts = False

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ' Called From All Button Click, frmGarmentDefinition And On CottonStyles Subroutine
    Friend Sub SetBackDartStyles()

        Try

            gbSetBackDarts = True

            ' IF BACK NOT BELTED - SET DARTS
            If udtStyle.BeltedBack = False And udtStyle.ULength <> 3 Then
                EnableBackTorsoDartsByStyle()
            End If


            ' Both dart values 1 and 2 disable and clear the back waist pleats. Any other value
            ' leaves the pleat control as EnableBackTorsoDartsByStyle set it.
            Select Case udtStyle.BDarts

                Case 1, 2

                    chkBWaistPleats.Enabled = False
                    chkBWaistPleats.Checked = False
                    udtStyle.BWaistPleats = False

                Case Else

            End Select

            Select Case udtStyleText.UStyle

                Case "Leotard"  ' ONLY BELTED STYLE WITH RQRMNTS FOR DARTS

                    If udtStyle.FDarts > 0 Or udtStyle.BDarts > 0 Then  ' 1 or 2

                        LeotardLegCutBtns(5).Enabled = False ' ANKLE
                        LeotardLegCutBtns(6).Enabled = False ' FLOOR

                        '  SET DEFAULT IF NECESSARY
                        If udtStyle.LeotardLegStyle = 5 Or udtStyle.LeotardLegStyle = 6 Then
                            udtStyle.LeotardLegStyle = 1
                            udtStyleText.LeotardLegStyle = "Hip Cut"
                            LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
                        End If

                    Else
                        LeotardLegCutBtns(5).Enabled = True ' ANKLE
                        LeotardLegCutBtns(6).Enabled = True ' FLOOR
                    End If

            End Select

            If udtStyle.FDarts = 2 Or udtStyle.BDarts = 2 Then
                ' IF SLEEVE = DOLMAN OR NO DART THEN SET TO NONE
                If udtStyle.SleeveStyle = 20 Then      ' NO DART SLEEVE OPTION
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    gdCapDiff = 0
                End If
            End If

            gbSetBackDarts = False

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ' CALLED ONLY FROM:
    ' CONTROLBTNSAPPDATA.vb
    ' CONTROLBTNSMEASUREMENTS.vb
    ' FRMGARMENTDEFINITION.FRM
    Friend Sub EnableFrontDartsByStyle()

        Try

            Select Case udtStyleText.UStyle

                ' 1 or NONE
                Case "Bib Top", "Hooded Wrap", "Cape", "Shrug", "Bolero", "Jeans", "Peasant",
                     "Tie Front", "Caftan", "Oversized Shirt", "Casual Shirt", "Pinafore", "Side Placket",
                     "Dress Shirt", "Classic Vest", "Formal Vest", "Oversized", "Layered Cape",
                     "Pleated Shrug", "Petal Capelet", "Cloak", "Tie Top", "Capelet", "Ballerina",
                     "Deco", "Criss Cross", "Shoulder Cut Out", "Puzzle", "Ribbing Inset",
                     "Tank", "Sweatshirt", "Warm Up", "Sundress", "Halter", "Raglan",
                     "Skirted Leotard", "Bodysuit"

                    ' Styles in this list get no front dart buttons and no shoulder dart position.
                    ' The stored FDarts is left unchanged here.
                    EnableFrontDarts(False)

                ' 2 or BOTH
                Case "Tee Shirt", "Dolman", "Kimono"

                    EnableFrontDarts(True)
                    ' Button 2 is removed, so a stored FDarts of 2 must be reset to stay
                    ' selectable.
                    UFDartBtns(2).Enabled = False

                    If udtStyle.FDarts = 2 Then
                        ResetFrontDartOption()
                    End If

                ' 3 or BOTH or NONE
                Case "Leotard"

                    EnableFrontDarts(True)
                    ' Button 1 is disabled here, and buttons 0 and 2 are also disabled at ULength
                    ' 3. Example: a leotard at ULength 3 with FDarts 2 ends with all three buttons
                    ' disabled, and ResetFrontDartOption is called.
                    UFDartBtns(1).Enabled = False

                    If udtStyle.FDarts = 1 Then
                        ResetFrontDartOption()
                    End If

                    If udtStyle.ULength = 3 Then    ' Leotard leng mini
                        UFDartBtns(0).Enabled = False
                        UFDartBtns(2).Enabled = False
                        If udtStyle.FDarts = 2 Then
                            ResetFrontDartOption()
                        End If
                    End If

                Case Else
                    ' A front yoke leaves the dart buttons exactly as they were, neither enabled
                    ' nor disabled.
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
    ''' Mirrors EnableFrontDartsByStyle for the back, with an extra Halter branch. Its style lists
    ''' differ from the front's: "Bandeau" is in the button-2-removed group here, and "Halter" has
    ''' its own rules.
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

                    ' For a Halter with giGarmentType 5 and ULength 3, button 1 is also removed,
                    ' so only UBDartBtns(0) stays enabled. A stored BDarts of 1 or 2 is then
                    ' reset.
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
                    ' A back leotard follows the same pattern as the front: button 1 is always
                    ' removed, and buttons 0 and 2 are also removed at ULength 3.
                    UBDartBtns(1).Enabled = False

                    ' IF NONE THEN SET TO DEFAULT
                    If udtStyle.BDarts = 1 Then
                        ResetBackDartOption()
                    End If

                    If udtStyle.ULength = 3 Then    ' Leotard lengths mini
                        UBDartBtns(0).Enabled = False
                        UBDartBtns(2).Enabled = False

                        ' IF NONE THEN SET TO DEFAULT
                        If udtStyle.BDarts = 2 Then
                            ResetBackDartOption()
                        End If

                    End If

                Case Else

                    ' A back yoke leaves the back dart buttons as they were.
                    If udtStyle.BYoke = False Then
                        EnableBackDarts(True)
                    End If

            End Select

            EnableBackTorsoDartsByStyle()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Switches all three front dart buttons and the shoulder dart position together. The back
    ''' setter has no position control.
    ''' </summary>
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

    Friend Sub EnableBackDarts(bEnabled As Boolean)

        Try

            UBDartBtns(0).Enabled = bEnabled
            UBDartBtns(1).Enabled = bEnabled
            UBDartBtns(2).Enabled = bEnabled

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    Friend Sub EnableUpperFrontWaistDarts(bEnabled As Boolean)

        Try


            ' Each control is checked for Nothing before use, so this can run before all the waist
            ' dart buttons exist.
            If FWaistDartBtns(0) IsNot Nothing Then FWaistDartBtns(0).Enabled = bEnabled
            If FWaistDartBtns(1) IsNot Nothing Then FWaistDartBtns(1).Enabled = bEnabled
            If FWaistDartBtns(2) IsNot Nothing Then FWaistDartBtns(2).Enabled = bEnabled
            If FWaistDartBtns(3) IsNot Nothing Then FWaistDartBtns(3).Enabled = bEnabled
            If cmbFLDartLength IsNot Nothing Then cmbFLDartLength.Enabled = bEnabled
            If cmbFDartPosition IsNot Nothing Then cmbFDartPosition.Enabled = bEnabled

            ' When disabling outside a style load, the counts for both front and back waist darts
            ' are set to 1 and their buttons are checked. Array index 1 must therefore exist in
            ' both arrays.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the front version, this never resets the stored waist dart count.
    ''' </summary>
    Friend Sub EnableUpperBackWaistDarts(bEnabled As Boolean)

        Try

            If BWaistDartBtns(0) IsNot Nothing Then BWaistDartBtns(0).Enabled = bEnabled
            If BWaistDartBtns(1) IsNot Nothing Then BWaistDartBtns(1).Enabled = bEnabled
            If BWaistDartBtns(2) IsNot Nothing Then BWaistDartBtns(2).Enabled = bEnabled
            If BWaistDartBtns(3) IsNot Nothing Then BWaistDartBtns(3).Enabled = bEnabled
            If cmbBLDartLength IsNot Nothing Then cmbBLDartLength.Enabled = bEnabled
            If cmbBDartPosition IsNot Nothing Then cmbBDartPosition.Enabled = bEnabled

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The stored count is reset only on disable, and only when no style is loading. The FDarts
    ''' check comes afterwards, so pleats stay off for darts 1 or 2 even when bEnabled is True.
    ''' </summary>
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
                ' Setting NumFTorsoDarts to 0 and checking FTorsoDartBtns(0) keeps the stored
                ' count and the selected button matched.
                FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                chkFWaistPleats.Checked = False
                udtStyle.FWaistPleats = False
            End If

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

    ''' <summary>
    ''' The back counterpart of EnableFrontTorsoDarts, with the same order: enable or disable, then
    ''' reset on disable, then the BDarts override for values 1 and 2.
    ''' </summary>
    Friend Sub EnableBackTorsoDarts(bEnabled As Boolean)

        Try

            BTorsoDartBtns(0).Enabled = bEnabled
            BTorsoDartBtns(1).Enabled = bEnabled

            cmbBLDartLength.Enabled = bEnabled
            cmbBUDartLength.Enabled = bEnabled

            chkBWaistPleats.Enabled = bEnabled

            cmbBTorsoDartPosition.Enabled = bEnabled

            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.NumBTorsoDarts = 0
                BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
                chkBWaistPleats.Checked = False
                udtStyle.BWaistPleats = False
            End If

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

    ''' <summary>
    ''' Covers five waist dart buttons (indices 0 to 4), one more than EnableUpperFrontWaistDarts.
    ''' It changes enabled state only and never resets the stored count.
    ''' </summary>
    Friend Sub EnableFrontWaistDarts(bEnabled As Boolean)

        Try

            If FWaistDartBtns(0) IsNot Nothing Then FWaistDartBtns(0).Enabled = bEnabled
            If FWaistDartBtns(1) IsNot Nothing Then FWaistDartBtns(1).Enabled = bEnabled
            If FWaistDartBtns(2) IsNot Nothing Then FWaistDartBtns(2).Enabled = bEnabled
            If FWaistDartBtns(3) IsNot Nothing Then FWaistDartBtns(3).Enabled = bEnabled
            If FWaistDartBtns(4) IsNot Nothing Then FWaistDartBtns(4).Enabled = bEnabled
            If cmbFLDartLength IsNot Nothing Then cmbFLDartLength.Enabled = bEnabled
            If cmbFDartPosition IsNot Nothing Then cmbFDartPosition.Enabled = bEnabled

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    Friend Sub EnableBackWaistDarts(bEnabled As Boolean)

        Try

            If BWaistDartBtns(0) IsNot Nothing Then BWaistDartBtns(0).Enabled = bEnabled
            If BWaistDartBtns(1) IsNot Nothing Then BWaistDartBtns(1).Enabled = bEnabled
            If BWaistDartBtns(2) IsNot Nothing Then BWaistDartBtns(2).Enabled = bEnabled
            If BWaistDartBtns(3) IsNot Nothing Then BWaistDartBtns(3).Enabled = bEnabled
            If BWaistDartBtns(4) IsNot Nothing Then BWaistDartBtns(4).Enabled = bEnabled
            If cmbBLDartLength IsNot Nothing Then cmbBLDartLength.Enabled = bEnabled
            If cmbBDartPosition IsNot Nothing Then cmbBDartPosition.Enabled = bEnabled

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Styles in this list get no front torso darts. Every other style name, including an empty
    ''' one, falls to Case Else and enables them.
    ''' </summary>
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

    ''' <summary>
    ''' Uses the same style list as the front, in a different order, so front and back torso darts
    ''' are always enabled or disabled together.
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

    ' Called From SetBodice, SetTorso, FmTorsoByStats, FrmTorsoByShape
    Sub SetFrontTorsoDarts()

        If udtStyle.NumFTorsoDarts > 0 Then

            ' IF DARTS = CURVED,V,ROUND AND TORSO DARTS = 0 CANNOT BE VSHAPED TORSO DART
            Select Case udtStyle.FDarts

                Case 1, 2

                    chkFWaistPleats.Enabled = False
                    chkFWaistPleats.Checked = False
                    udtStyle.FWaistPleats = False

                Case Else

                    chkFWaistPleats.Enabled = True

            End Select
        Else
            ' IF NO TORSO DARTS DISABLE WAIST PLEATS
            If gbLoadStyle = False Then
                udtStyle.FWaistPleats = False
                chkFWaistPleats.Enabled = False
                chkFWaistPleats.Checked = False
            End If

        End If

        ' WHEN BODICE TORSO DARTS = WAIST DARTS
        Select Case giGarmentType

            ' For garment type 5, the torso dart counts are copied into the waist dart counts for
            ' both sides. Example: NumFTorsoDarts 2 and NumBTorsoDarts 0 give NumFWaistDarts 2 and
            ' NumBWaistDarts 0. Only the stored values change, not the buttons.
            Case 5

                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

            Case Else


        End Select

    End Sub

    ' Called By:
    ' CmdBTNs1_57_Click
    ' FrmBackBodice
    ' FrmBackTorsoByLen
    ' FrmBackTorsoByStats
    ' FrmTorsoByShape
    ' SBar_PanelClick
    Sub SetBackTorsoDarts()

        If udtStyle.NumBTorsoDarts > 0 Then

            ' IF DARTS = CURVED,V,ROUND OR WAIST DART DOESN'T EXTEND TO BASE CANNOT BE PLEATED
            Select Case udtStyle.BDarts

                Case 1, 2

                    udtStyle.BWaistPleats = False
                    chkBWaistPleats.Enabled = False
                    chkBWaistPleats.Checked = False


                Case Else

                    chkBWaistPleats.Enabled = True

            End Select
            cmbBTorsoDartPosition.Enabled = True
        Else
            ' The position list is disabled even while a style loads. Only the pleat reset waits
            ' on gbLoadStyle.
            cmbBTorsoDartPosition.Enabled = False

            If gbLoadStyle = False Then
                udtStyle.BWaistPleats = False
                chkBWaistPleats.Enabled = False
                chkBWaistPleats.Checked = False
            End If

        End If

    End Sub

End Module
