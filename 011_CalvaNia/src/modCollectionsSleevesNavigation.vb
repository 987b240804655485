''' <summary>
''' Keeps the sleeve section of the collections screen consistent with the chosen style. Each
''' routine reads the shared udtStyle, udtStyleText, udtSetting and udtDefault structures. It
''' corrects any choice that the current armhole, neckline, sleeve style, seam, treatment or hem
''' shape rules out, then enables or disables the matching controls. Wherever a numeric code in
''' udtStyle is changed, the matching text in udtStyleText changes with it, and the list or radio
''' button is re-selected so screen and data agree. SetCollectionsSleeveStyles is the central pass:
''' it locks every sleeve variable, rebuilds the length list through PMB05ChangeSleeveLength,
''' re-opens controls per style, and then hands its flags to the cuff, length, hem shape and seam
''' enablers. Several resets are skipped while gbLoadStyle is set, and displayed values are stored
''' values multiplied by udtGlobal.dUnits.
''' </summary>
Module modCollectionsSleevesNavigation

    ''' <summary>
    ''' Adjusts the chosen sleeve style to what the armhole, front neckline and garment style allow,
    ''' then decides whether the sleeve style list may be used. bStraightSleeve starts True, and any
    ''' rule that fixes or locks the sleeve turns it False, so the list ends disabled if any of the
    ''' three checks matches. Errors are reported through GeneralError with this routine's name
    ''' rather than raised to the caller.
    ''' </summary>
    Friend Sub EnableCollectionsSleevesTab()
        Dim bStraightSleeve As Boolean

        bStraightSleeve = True
        Try
            ' Armhole codes not listed here leave the sleeve style untouched. Only the B armhole
            ' touches the gusset box, and it only ever enables it here.
            Select Case udtStyle.ArmholeType
                Case 1 'B Armhole Style
                    chkSleeveGusset.Enabled = True
                Case 2 'C Armhole Style
                    Select Case udtStyle.SleeveStyle
                        ' Sleeve styles 3, 4, 8, 10 and 43 are not offered with a C armhole, so a
                        ' stored choice among them falls back to 0, No Sleeve. Code and text
                        ' change together so the list selection at the end can find the text.
                        Case 3, 4, 8, 10, 43
                            udtStyle.SleeveStyle = 0
                            udtStyleText.SleeveStyle = "No Sleeve"
                    End Select
                Case 3 'Nehru Style
                    Select Case udtStyle.SleeveStyle
                        ' The Nehru armhole rules out a longer set than C, adding 5, 28, 37 and
                        ' 51; any of these becomes No Sleeve.
                        Case 3, 4, 5, 8, 10, 28, 37, 43, 51
                            udtStyle.SleeveStyle = 0
                            udtStyleText.SleeveStyle = "No Sleeve"
                    End Select
                Case 4, 10, 11 'Jackets
                    ' Jacket armholes always take sleeve style 1 whatever was chosen before. The
                    ' list stays enabled unless a later check locks it.
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Facing"
                Case 7 'Kimono
                    ' A kimono armhole forces style 22 and clears bStraightSleeve, so the list
                    ' ends locked on Dolman.
                    bStraightSleeve = False
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    Select Case udtStyleText.UStyle
                        Case "Kimono Yoke with Pleats" 'Enable the sleeve length variable
                            ' SetCollectionsSleeveStyles starts by disabling these boxes. If it
                            ' runs after this routine, its own case for style 22 decides their
                            ' final state.
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                        Case "Oversized Kimono"
                            ' Oversized Kimono opens only the length box, not the hem
                            ' circumference.
                            cmbSleeveLength.Enabled = True
                    End Select
            End Select
            'NO SLEEVE STYLES
            Select Case udtStyle.FNeckline
                ' Front neckline 22 is checked after the armhole, so it overrides whatever that
                ' step chose: the sleeve is cleared and the list locked, even for a kimono
                ' armhole.
                Case 22 'No Collar
                    bStraightSleeve = False
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
            End Select

            ' Named styles are matched on the style name text in udtStyleText.UStyle, so the text
            ' must match these strings for the rule to apply.
            Select Case udtStyleText.UStyle
                Case "Square Hemline Top",
                                  "Deep Plunge"
                    ' These two tops keep their current sleeve style but have the list locked,
                    ' unlike the kimono and no-collar cases, which also overwrite the style.
                    bStraightSleeve = False
                Case "Sari Blouse Pinafore",
                                    "Sari Blouse Sundress",
                                    "Sari Blouse Halter",
                                    "Sari Blouse Strapless",
                                    "Lehenga Skirt",
                                    "Kaftan 1",
                                    "Kaftan 2",
                                    "Kaftan One Shoulder",
                                    "Kameez Tunic",
                                    "Afghan Pants",
                                    "Churidaar Pants",
                                    "Dhoti Pants",
                                    "Harem Pants",
                                    "Leggings",
                                    "Patiala Pants",
                                    "Patiyala Salwaar Pants",
                                    "Pegged Harem Pants",
                                    "Salwaar Pants",
                                    "Slim Harem Pants",
                                    "Tulip Pants",
                                    "Wrap Over Pants",
                                    "Yoked Harem Pants"
                    ' For these sari, kaftan, tunic and trouser styles the sleeve style is left as
                    ' it is, and only the list is locked.
                    bStraightSleeve = False
            End Select
            ' Enabled state and selection are applied last, after all three checks, so a later
            ' check can still lock a list that an earlier one left open.
            modCollectionsControlArrays.lstSleeveStyles.Enabled = bStraightSleeve
            ' Selecting by text keeps the list aligned with udtStyleText.SleeveStyle, including
            ' any No Sleeve, Facing or Dolman text set above.
            modCollectionsControlArrays.lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
        Catch ex As Exception
            ' The method name is read by reflection so the error report names this routine; the
            ' other routines here use the same pattern.
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcedureName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the sleeve variable panel for udtStyle.SleeveStyle. It first disables every
    ''' variable box and the three cap buttons, so each style case enables only what that style may
    ''' change, and a style without a case keeps them all off. Five local flags (hem shape, cuff,
    ''' seam, treatment and length) start False and are handed to the group enablers after the style
    ''' Select. bStraightSleeve is only a shared on/off value inside each case. Style-name overrides
    ''' run last, so they win over the flags.
    ''' </summary>
    Friend Sub SetCollectionsSleeveStyles()
        Dim bStraightSleeve As Boolean = False
        Dim bHemShape As Boolean = False
        Dim btnCuff As Boolean = False
        Dim bSeam As Boolean = False
        Dim bTreatment As Boolean = False
        Dim btnLength As Boolean = False
        Try
            'Reset all controls
            cmbSleeveLength.Enabled = False         'sleeve length variable
            cmbSleeveHemCir.Enabled = False         'sleeve elbow hem circumf.
            cmbSleeveHemWidth.Enabled = False
            cmbSleeveCapHeight.Enabled = False
            cmbSleeveGathers.Enabled = False        'sleeve upper arm gather
            cmbSleeveFlare.Enabled = False
            cmbSleeveElbowCir.Enabled = False
            cmbSleeveElbowDepth.Enabled = False
            cmdCapUp.Enabled = False
            cmdCapDown.Enabled = False
            cmdCapReset.Enabled = False

            ' While gbLoadStyle is set, the gusset box is left as it is. Otherwise only the listed
            ' sleeve styles may carry a gusset; for any other style the box is unticked and
            ' udtStyle.SleeveGusset is cleared, so no gusset survives a style change.
            If Not gbLoadStyle Then
                Select Case udtStyle.SleeveStyle
                    Case 2, 3, 5 To 6, 8 To 11, 14 To 21, 24, 26, 30, 32 To 36, 38, 41, 44, 46 To 47
                        chkSleeveGusset.Enabled = True
                    Case Else
                        chkSleeveGusset.Enabled = False
                        chkSleeveGusset.Checked = False
                        udtStyle.SleeveGusset = False
                End Select
            End If

            'Set maximum length of the sleeve
            PMB05ChangeSleeveLength()

            ' The length list has just been rebuilt for the current style name and units, so cases
            ' below that set cmbSleeveLength.Text overwrite the text PMB05ChangeSleeveLength
            ' wrote. A style code without a case, such as 6, 11 or 15, falls through with every
            ' flag False. Its variables stay disabled, and every group enabler is called with
            ' False.
            Select Case udtStyle.SleeveStyle
                ' Styles 0, 1 and 39 keep every flag False, so after this Select their cap height
                ' is zeroed and their treatment reset.
                Case 0 To 1, 39
                    'No sleeve in the style - Nothing Enabled
                Case 2 'One Piece Yoke Sleeve
                    ' The one-piece yoke sleeve opens every option group. The hem circumference
                    ' box opens only when no cuff is chosen, and the hem width box only when
                    ' udtSetting.SeamAll is above zero.
                    bHemShape = True
                    btnLength = True
                    bSeam = True
                    bTreatment = True
                    btnCuff = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    'set the initial hem width set
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True                'enable cap height box
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Same as style 2, except that bStraightSleeve is set here and drives the cap
                ' buttons, which therefore also end enabled.
                Case 3 'Two Piece Non Contour Sleeve
                    bHemShape = True
                    btnLength = True
                    bSeam = True
                    bTreatment = True
                    btnCuff = True
                    bStraightSleeve = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    'set the initial hem width set
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                ' Style 4 clears bStraightSleeve and so disables the variables that follow it,
                ' while the cap height box alone stays open. All group flags stay False, so the
                ' treatment, cuff and length groups are disabled after the Select.
                Case 4 'Facing Sleeve
                    bStraightSleeve = False
                    cmbSleeveLength.Enabled = bStraightSleeve
                    cmbSleeveHemCir.Enabled = bStraightSleeve
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bStraightSleeve
                    cmbSleeveFlare.Enabled = bStraightSleeve
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                ' Only the length group and length box open. Because cap height stays enabled, the
                ' stored cap height is not zeroed after the Select.
                Case 5 'Magyar Sleeve
                    btnLength = True
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Kimono sleeves keep cap height and the cap buttons but lock length, hem
                ' circumference, gathers and flare.
                Case 7 'Kimono Sleeve
                    bStraightSleeve = False
                    cmbSleeveLength.Enabled = bStraightSleeve
                    cmbSleeveHemCir.Enabled = bStraightSleeve
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bStraightSleeve
                    cmbSleeveFlare.Enabled = bStraightSleeve
                    cmdCapUp.Enabled = True 'allow cap changes
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' The flounce shoulder sleeve allows only gathers. Cap height is disabled, so it
                ' is zeroed after the Select, and the shoulder length is fixed and locked.
                Case 43 'Flounce Shoulder Sleeve Gather Setting
                    cmbSleeveGathers.Enabled = True
                    bStraightSleeve = False
                    cmbSleeveLength.Enabled = bStraightSleeve
                    cmbSleeveHemCir.Enabled = bStraightSleeve
                    cmbSleeveHemWidth.Enabled = bStraightSleeve
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveFlare.Enabled = bStraightSleeve
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                    ' -1 / 2 is floating-point division in VB, so the stored shoulder length is
                    ' -0.5, and the text shows -0.5 multiplied by udtGlobal.dUnits.
                    udtSetting.ShoulderLength = -1 / 2
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False 'prevents user from changing
                Case 8 'Raglan Sleeve Style
                    bHemShape = True
                    btnLength = True
                    bSeam = True
                    btnCuff = True
                    ' Raglan sleeves allow a treatment only for garment types 16 and 20. For any
                    ' other type bTreatment stays False, and the treatment is reset after the
                    ' Select.
                    Select Case giGarmentType
                        Case 16, 20
                            bTreatment = True
                    End Select
                    SleeveSeamBtns(5).Enabled = False  'prevents a variables for elbow and en
                    ' Seam 5 is not available on a raglan, so a selected seam 5 moves to 1,
                    ' Tapered, and that radio button is ticked so the screen matches the data.
                    If udtStyle.SleeveSeam = 5 Then
                        udtStyle.SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End If
                    bStraightSleeve = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveFlare.Enabled = bStraightSleeve
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                    ' As with the flounce style, the shoulder length is fixed at -0.5 in stored
                    ' units and the box is locked.
                    udtSetting.ShoulderLength = -1 / 2
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False 'prevents user from changing
                ' The two-piece contour sleeve has a fixed length: the box is disabled and the
                ' length is reset to the wrist default. btnLength stays False, so the length group
                ' is disabled as well.
                Case 10 'Two Piece Contour Sleeve Style
                    bHemShape = True
                    bSeam = True
                    bTreatment = True
                    btnCuff = True
                    bStraightSleeve = True
                    SleeveSeamBtns(4).Enabled = False 'no variables for elbow or en seams
                    SleeveSeamBtns(5).Enabled = False 'no variables for elbow or en seams
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5 'no elbow seam for a contour sleeve, so must change these settings
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    'set reset the sleeve length variables
                    cmbSleeveLength.Enabled = False 'no changes allowed to the sleeve length
                    ' bStraightSleeve was just set True, so this enables the hem circumference box
                    ' whenever no cuff is chosen.
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bStraightSleeve
                    'set initial hem width options
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    ' The length is reset to the wrist default every time this style is applied,
                    ' discarding any earlier length.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                ' Style 28 keeps only the length group and the length box. Cap height is disabled,
                ' so it is zeroed after the Select.
                Case 28
                    btnLength = True
                    bStraightSleeve = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bStraightSleeve
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveGathers.Enabled = bStraightSleeve
                    cmbSleeveFlare.Enabled = bStraightSleeve
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                ' Styles 14 and 35, and 18 below, clear the cuff and force seam 5, Elbow Dart,
                ' before the cuff test. That test therefore always enables the hem circumference
                ' box. btnCuff stays False, so the cuff group is disabled afterwards.
                Case 14, 35
                    'Princess Seam Style
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    udtStyle.SleeveSeam = 5
                    udtStyleText.SleeveSeam = "Elbow Dart"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                    udtSetting.ShoulderLength = -1 / 2
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False 'prevents user from changing
                ' Handled the same way as 14 and 35, including the fixed -0.5 shoulder length.
                Case 18
                    'Princess Seam with 1 Shoulder Seam
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    udtStyle.SleeveSeam = 5
                    udtStyleText.SleeveSeam = "Elbow Dart"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                    udtSetting.ShoulderLength = -1 / 2
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False 'prevents user from changing
                ' Style 22, the one EnableCollectionsSleevesTab forces for a kimono armhole,
                ' allows a cuff except under the two kimono style names. For those, btnCuff False
                ' later resets the cuff to No Cuff unless gbLoadStyle is set.
                Case 22
                    Select Case udtStyleText.UStyle
                        Case "Kimono Yoke with Pleats", "Oversized Kimono"
                            'is in a Kimono design and cannot have a cuff
                            btnCuff = False
                        Case Else
                            btnCuff = True
                    End Select
                    btnLength = True
                    bStraightSleeve = False
                    'set the sleeve length variables
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    'set the initial hem width set
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveGathers.Enabled = bStraightSleeve
                    cmbSleeveFlare.Enabled = bStraightSleeve
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                ' Both pivoted styles keep every flag False and every variable locked. Afterwards
                ' the cap height is zeroed, the treatment reset, and the cuff and length groups
                ' disabled.
                Case 25, 37 '2 Piece Contour Pivoted / Non Contour
                    bStraightSleeve = False
                    cmbSleeveLength.Enabled = bStraightSleeve
                    cmbSleeveHemCir.Enabled = bStraightSleeve
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveGathers.Enabled = bStraightSleeve
                    cmbSleeveFlare.Enabled = bStraightSleeve
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                ' Style 9 opens the elbow boxes and the elbow and wrist length buttons; treatment
                ' is allowed only for garment type 16. btnLength stays False, so
                ' EnableSleeveLengths(False) is called after these buttons have been enabled here.
                Case 9
                    btnCuff = True
                    bStraightSleeve = True
                    Select Case giGarmentType
                        Case 16
                            bTreatment = bStraightSleeve
                    End Select
                    'set the sleeve length variables - all enabled
                    cmbSleeveLength.Enabled = bStraightSleeve
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bStraightSleeve
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                    ' allow three length options
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    ' If the length is not greater than the elbow depth, it is reset to the wrist
                    ' default and option 4, Wrist, is ticked. For example, a length of 10 with an
                    ' elbow depth of 12 is reset, while a length of 12.5 is kept.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                ' Style 30 opens flare and the elbow boxes and enables hem shape buttons 1 and 3.
                ' Gathers open only while the hem shape text is Gathered. The hem circumference
                ' box is set False when there is no cuff and is otherwise still off from the
                ' reset, so it never opens for this style.
                Case 30
                    '  Sleeve Hem Godet
                    ' Gathered Hem
                    bStraightSleeve = True
                    'The menu buttons
                    SleeveHemShapeBtns(1).Enabled = True
                    SleeveHemShapeBtns(3).Enabled = True
                    'set the sleeve length variables
                    cmbSleeveLength.Enabled = bStraightSleeve
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = False
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveFlare.Enabled = True
                    If udtStyleText.SleeveHemShape = "Gathered" Then
                        cmbSleeveGathers.Enabled = True
                    Else
                        cmbSleeveGathers.Enabled = False
                    End If
                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                    'allow 3 and 4 length options
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    ' Same elbow-depth check as style 9: a length at or above the elbow becomes
                    ' the wrist default.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' Style 34 matches style 30 without the hem shape buttons or gathers. Flare and
                ' the elbow boxes open, elbow and wrist lengths are allowed, and the same
                ' elbow-depth reset applies.
                Case 34
                    bStraightSleeve = True
                    cmbSleeveLength.Enabled = bStraightSleeve
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bStraightSleeve
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bStraightSleeve
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveElbowCir.Enabled = True
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                    'allow 3 and 4 length options
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                    'kimono with pleats
                Case 36
                    ' Style 36 allows a cuff and a length but no treatment, hem shape or seam
                    ' choice. Length, cap height and the cap buttons open; the elbow boxes stay
                    ' off from the reset.
                    btnCuff = True
                    btnLength = True
                    bTreatment = False               'cannot have a treatment - flare not available
                    bHemShape = False
                    bSeam = False                   'straight seam only - no tapered or shaped seams
                    'set the sleeve length variables - all enabled
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True            'enable cap height box
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Styles 32 and 33 clear the cuff and re-select No Cuff in the list straight away,
                ' yet leave btnCuff True, so the cuff controls are enabled afterwards. The length
                ' box is locked, but a length at or above the elbow depth is still reset to the
                ' wrist default.
                Case 32
                    'kimono with set in sleeve
                    btnCuff = True
                    btnLength = False
                    bTreatment = False
                    bHemShape = False
                    bSeam = False            'straight seam only - no tapered or shaped seams
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    modCollectionsControlArrays.lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    bStraightSleeve = True
                    'set the sleeve length variables
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bStraightSleeve
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bStraightSleeve            'enable cap height box
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' Handled exactly as style 32.
                Case 33         'Kimono with Gored Armhole
                    btnCuff = True
                    btnLength = False
                    bTreatment = False
                    bHemShape = False
                    bSeam = False            'straight seam only - no tapered or shaped seams
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    modCollectionsControlArrays.lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    bStraightSleeve = True
                    'set the sleeve length variables
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bStraightSleeve
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bStraightSleeve            'enable cap height box
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bStraightSleeve
                    cmdCapDown.Enabled = bStraightSleeve
                    cmdCapReset.Enabled = bStraightSleeve
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' Style 46 leaves gathers and flare off from the reset and disables cap height.
                ' The stored cap height is therefore zeroed after the Select even though the cap
                ' buttons are enabled.
                Case 46
                    btnCuff = True
                    btnLength = False
                    bTreatment = False
                    bHemShape = False
                    bSeam = False
                    'set the sleeve length variables
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Style 52 opens the cuff and length groups; treatment, hem shape and seam stay
                ' disabled.
                Case 52
                    btnCuff = True
                    btnLength = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

            End Select
            ' Any style that ended with the cap height box disabled has its cap height zeroed in
            ' both data and text, so a value from a previous style cannot carry into one that does
            ' not allow it. For example, switching from style 2 to style 8 clears the cap height.
            If cmbSleeveCapHeight.Enabled = False Then
                udtSetting.SleeveCapHeight = 0
                cmbSleeveCapHeight.Text = "0"
            End If

            'If staff is allowed to input treatments - allow the sleeve treatment field to be used
            modCollectionsControlArrays.lstSleeveTreatments.Enabled = bTreatment
            ' A disabled treatment list is also reset to 0, No Treatment, and re-selected, whether
            ' or not gbLoadStyle is set.
            If Not bTreatment Then
                udtStyle.SleeveTreatment = 0
                udtStyleText.SleeveTreatment = "No Treatment"
                modCollectionsControlArrays.lstSleeveTreatments.SelectedItem = udtStyleText.SleeveTreatment
            End If
            ' The group enablers run only after all style-specific changes to cuff, seam and
            ' length, so they act on the final values.
            EnableSleeveLengths(btnLength)

            EnableSleeveHemShape(bHemShape)
            EnableSleeveUnderarmSeam(bSeam)
            EnableCollectionsSleeveCuffs(btnCuff)

            'anamoly between Kaftan (coat) and Kameez (tunic) - sleeve length variable MUST be enabled if Kameez Tunic
            Select Case udtStyleText.UStyle
                ' Kaftan 2 and Kameez Tunic always get the length group, even when their sleeve
                ' style case left btnLength False.
                Case "Kaftan 2",
                                "Kameez Tunic"
                    EnableSleeveLengths(True)
            End Select
            'two cuff styles
            Select Case udtStyleText.UStyle
                ' Kameez Tunic also re-enables the cuff controls. If
                ' EnableCollectionsSleeveCuffs(False) ran just before, the cuff may already be
                ' reset to No Cuff and the placket disabled. This call enables the controls again
                ' but does not bring back the earlier cuff.
                Case "Kameez Tunic"
                    EnableCollectionsSleeveCuffs(True)
            End Select

        Catch ex As Exception
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the cuff list and the cuff width and length boxes as one group.
    ''' Disabling also clears the cuff to 0, No Cuff, and disables the placket, except while
    ''' gbLoadStyle is set, when the current cuff is kept. In both cases the list is re-selected
    ''' from udtStyleText.SleeveCuff.
    ''' </summary>
    Friend Sub EnableCollectionsSleeveCuffs(ByVal bEnabled As Boolean)
        'enable/disable sleeve cuff controls
        Try
            modCollectionsControlArrays.lstSleeveCuffStyles.Enabled = bEnabled
            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled

            If Not (bEnabled) And Not gbLoadStyle Then
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Cuff"
            End If
            ' Selection runs after the reset, so the list shows No Cuff when the cuff was just
            ' cleared.
            modCollectionsControlArrays.lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff

            If Not bEnabled And Not gbLoadStyle Then EnableSleevePlacket(False)
        Catch ex As Exception
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works out which sleeve groups a treatment allows from udtStyleText.SleeveTreatment, using
    ''' four separate Selects on the same text. Each flag starts False and is set True only by its
    ''' own list, so a treatment named in none of them disables cuffs, lengths, hem shape and
    ''' underarm seams. The cuff, length and hem shape enablers are called at the end, after the
    ''' seam buttons have been adjusted.
    ''' </summary>
    Friend Sub SetCollectionsSleeveTreatments()
        Dim bSleeves As Boolean 'enable sleeve cuff and treatment variables when sleeve is preresent
        Dim bSleeveHemShape As Boolean 'hem shape required for some treatments
        Dim bSleeveSeam As Boolean
        Dim bSleeveLength As Boolean

        ' Only the listed treatments can be combined with a cuff. For any other, the cuff is
        ' cleared here directly, even while gbLoadStyle is set, before
        ' EnableCollectionsSleeveCuffs disables the list.
        Select Case udtStyleText.SleeveTreatment
            Case "No Treatment",
                                    "Dart Seam Flounce",
                                    "Dart Seam Ruffle",
                                    "Chevron",
                                    "Diamond Inset",
                                    "Pointed",
                                    "Rounded",
                                    "Stepped",
                                    "Teardrop Inset"
                bSleeves = True
            Case Else
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Cuff"
        End Select
        ' These treatments keep the sleeve length open; the empty Case Else leaves bSleeveLength
        ' False. For example, Stepped enables lengths while Pointed does not.
        Select Case udtStyleText.SleeveTreatment
            Case "No Treatment",
                                    "Inset Gathers",
                                    "Inset Pleats",
                                    "Low Puff",
                                    "Stepped",
                                    "Tie Opening"
                bSleeveLength = True
            Case Else
        End Select

        ' Only No Treatment leaves the hem shape free.
        Select Case udtStyleText.SleeveTreatment
            Case "No Treatment"
                bSleeveHemShape = True
        End Select

        ' Only No Treatment enables the whole underarm seam group. For the other treatments the
        ' group enabler runs first with False, and chosen seam buttons are enabled after it, so
        ' those buttons end enabled. Inset Gathers and Inset Pleats get buttons 1 to 3, the six
        ' listed edge and inset treatments get 1 and 2, and any other treatment gets none.
        Select Case udtStyleText.SleeveTreatment
            Case "No Treatment"
                bSleeveSeam = True
                EnableSleeveUnderarmSeam(bSleeveSeam)
            Case "Inset Gathers",
                                    "Inset Pleats"
                EnableSleeveUnderarmSeam(bSleeveSeam)
                SleeveSeamBtns(1).Enabled = True 'Tapered
                SleeveSeamBtns(2).Enabled = True 'Straight
                SleeveSeamBtns(3).Enabled = True 'Shaped
            Case "Diamond Inset",
                                    "Teardrop Inset",
                                    "Stepped",
                                    "Tie Opening",
                                    "Pointed",
                                    "Rounded"
                EnableSleeveUnderarmSeam(bSleeveSeam)
                SleeveSeamBtns(1).Enabled = True 'Tapered
                SleeveSeamBtns(2).Enabled = True 'Straight
            Case Else
                EnableSleeveUnderarmSeam(bSleeveSeam)
        End Select

        ' bSleeves decides the cuff group; for treatments outside its list the cuff was already
        ' cleared above.
        EnableCollectionsSleeveCuffs(bSleeves)
        EnableSleeveLengths(bSleeveLength)
        EnableSleeveHemShape(bSleeveHemShape)
    End Sub

    ''' <summary>
    ''' Refreshes the sleeve length and hem circumference boxes after a length option change and
    ''' limits the underarm seam buttons that the option allows. GetSleeveLength is called before
    ''' the boxes are filled from udtSetting. The boxes are rewritten only while gbLoadStyle is not
    ''' set.
    ''' </summary>
    Friend Sub SetCollectionsSleeveLengthOptions()
        Try

            GetSleeveLength()
            'these set the value of the box in cutter units
            If gbLoadStyle = False Then
                ' The display text is the stored value multiplied by udtGlobal.dUnits without
                ' rounding, whereas PMB05ChangeSleeveLength rounds to udtGlobal.RoundUnits.
                cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                cmbSleeveHemCir.Text = (udtSetting.SleeveHemCir * udtGlobal.dUnits).ToString
            End If

            'stop seam settings for tapered and shaped
            Select Case udtStyle.SleeveLenOption
                ' For options 1 to 3, seam buttons 4, 5 and 6 are disabled, and a seam already set
                ' to one of them falls back to 1, Tapered, with its button ticked. For example,
                ' option 3 with seam 5 ends on Tapered.
                Case 1 To 3         'set shoulder to hip
                    SleeveSeamBtns(6).Enabled = False
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                ' For option 4 and above, the treatment rules come first. For other treatments,
                ' buttons 3 to 6 are re-enabled only for sleeve styles 2, 3 and 10, and any other
                ' style leaves them as earlier code set them. Unlike the branch above, a selected
                ' seam is never moved here, even when its button is disabled.
                Case Else
                    Select Case udtStyleText.SleeveTreatment
                        Case "Stepped", "Tie Opening"           'seams must be straight only
                            SleeveSeamBtns(3).Enabled = False 'Shaped Hem
                            SleeveSeamBtns(6).Enabled = False 'Godet
                            SleeveSeamBtns(4).Enabled = False 'Inset Gathers
                            SleeveSeamBtns(5).Enabled = False 'Inset Pleats
                        Case "Inset Gathers", "Inset Pleats" 'seams must be straight
                            SleeveSeamBtns(6).Enabled = False 'Godet
                            SleeveSeamBtns(4).Enabled = False 'Inset Gathers
                            SleeveSeamBtns(5).Enabled = False 'Inset Pleats
                        Case Else
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3 'one piece sleeve
                                    SleeveSeamBtns(3).Enabled = True 'Shaped Hem
                                    SleeveSeamBtns(6).Enabled = True 'Godet
                                    SleeveSeamBtns(4).Enabled = True 'Inset Gathers
                                    SleeveSeamBtns(5).Enabled = True 'Inset Pleats
                                Case 10 'two piece sleeve contour
                                    SleeveSeamBtns(3).Enabled = True 'Shaped Hem
                                    SleeveSeamBtns(6).Enabled = True 'Godet
                                    SleeveSeamBtns(4).Enabled = True 'Inset Gathers
                                    SleeveSeamBtns(5).Enabled = True 'Inset Pleats
                            End Select
                    End Select

            End Select
        Catch ex As Exception
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the underarm seam choice udtStyle.SleeveSeam to the length, hem shape and cuff
    ''' controls. It first clears gdBicepArmDrop and gdCapIncrement, locks the elbow and flare boxes
    ''' and opens all four length buttons, so each seam case only has to lock what it rules out. The
    ''' seam cases apply only to sleeve styles 2, 3, 8, 10 and 11; any other style gets just those
    ''' resets and the final cuff list update.
    ''' </summary>
    Friend Sub SetCollectionsSleeveUnderarmStyles()
        Dim bSleevesAllowed As Boolean = True               'not false, sleeve allowed
        'sleeve allowed variable for underarm seam

        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            cmbSleeveElbowDepth.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleeveElbowCir.Enabled = False
            SleeveLengthBtns(1).Enabled = True
            SleeveLengthBtns(2).Enabled = True
            SleeveLengthBtns(3).Enabled = True
            SleeveLengthBtns(4).Enabled = True
            Select Case udtStyle.SleeveStyle
                Case 2, 3, 8, 10, 11           'sleeve has gored seam option
                    Select Case udtStyle.SleeveSeam
                        ' Seams 1 and 2 allow any hem shape and an open length and hem
                        ' circumference.
                        Case 1 To 2         'With bends
                            EnableSleeveHemShape(True)
                            cmbSleeveLength.Enabled = True        'set the hem height as straight across the hem
                            cmbSleeveHemCir.Enabled = True
                        Case 3              'hem is a straight across
                            'need to dsiable Godet Sleeve
                            EnableSleeveHemShape(True)
                            ' Hem shapes 3 and 8 cannot go with seam 3, so either one is replaced
                            ' by 1, Straight, and its button is ticked; other hem shapes are kept.
                            Select Case udtStyle.SleeveHemShape
                                Case 3, 8
                                    udtStyle.SleeveHemShape = 1
                                    udtStyleText.SleeveHemShape = "Straight"
                                    SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            End Select
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                        ' Seams 4 and 5 turn hem shape off, clear the cuff, fix the length at the
                        ' wrist default with option 4 ticked, and disable all four length buttons
                        ' after the tick so the wrist choice cannot change. Hem circumference and
                        ' the two elbow boxes stay open.
                        Case 4
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveCuff = 0
                            udtStyleText.SleeveCuff = "No Cuff"
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False      'chest
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False      'elbow
                            SleeveLengthBtns(4).Enabled = False      '"wrist"
                            'prevents still remaining on a chest sleeve setting after an armhole change
                            cmbSleeveLength.Enabled = False
                            'disable pointed sleeve hem width
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                        ' Handled the same way as seam 4.
                        Case 5
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveCuff = 0
                            udtStyleText.SleeveCuff = "No Cuff"
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False      'chest
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False      'elbow
                            SleeveLengthBtns(4).Enabled = False      '"wrist"
                            'prevents still remaining on a chest sleeve setting after an armhole change
                            cmbSleeveLength.Enabled = False
                            'disable pointed sleeve hem width
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                        ' Seam 6 fixes the length at the wrist like seams 4 and 5, but it locks
                        ' hem circumference, opens flare, and clears bSleevesAllowed so the cuff
                        ' list ends disabled. The cuff value itself is not cleared here.
                        Case 6
                            bSleevesAllowed = False                            'not allowed to work on a variable
                            EnableSleeveHemShape(False)
                            cmbSleeveLength.Enabled = False                'sleeve length variable
                            cmbSleeveHemCir.Enabled = False                'elbow circumference variable
                            cmbSleeveFlare.Enabled = True                  'gather
                            cmbSleeveElbowDepth.Enabled = True                'elbow depth
                            cmbSleeveElbowCir.Enabled = True
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False      'chest
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False      'elbow
                            SleeveLengthBtns(4).Enabled = False      '"wrist"

                    End Select
                Case Else
            End Select
            'not allow items if not enabled from underarm seam selection
            modCollectionsControlArrays.lstSleeveCuffStyles.Enabled = bSleevesAllowed
            ' The cuff list is re-selected from the text even when it is disabled, so seams 4 and
            ' 5 show No Cuff.
            modCollectionsControlArrays.lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
        Catch ex As Exception
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the hem shape udtStyle.SleeveHemShape to the hem circumference box, godet buttons,
    ''' length buttons and cuff list. It resets gdBicepArmDrop and gdCapIncrement, opens hem
    ''' circumference and all four length buttons, and disables gathers and the three godet buttons,
    ''' so each hem case only changes what differs. Hem shapes without a case keep that default
    ''' state and an enabled cuff list.
    ''' </summary>
    Friend Sub SetCollectionsSleeveHemShape()
        Dim bSleevesAllowed As Boolean

        Try
            'all options
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            bSleevesAllowed = True
            'set the text boxes but locked the height down
            cmbSleeveHemCir.Enabled = bSleevesAllowed
            cmbSleeveGathers.Enabled = False
            SleeveGodetBtns(1).Enabled = False              'disable medium godet
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False
            SleeveLengthBtns(1).Enabled = True
            SleeveLengthBtns(2).Enabled = True
            SleeveLengthBtns(3).Enabled = True
            SleeveLengthBtns(4).Enabled = True
            Select Case udtStyle.SleeveHemShape
                ' Hem shape 8 fixes the length at the wrist default, ticks option 4 and locks
                ' every length button. It also disables the placket and the cuff list but leaves
                ' the cuff value as it is.
                Case 8
                    bSleevesAllowed = False
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False
                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                    SleeveLengthBtns(3).Enabled = False
                    SleeveLengthBtns(4).Enabled = False
                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Gathered and pleated hems clear both cuff and placket in the data and tick the
                ' placket button at index 0 to match. They also lock the cuff list and the placket
                ' group.
                Case 5, 6 'gathered and pleated hem
                    'need to disable only the sleeve length and only through the elbow
                    bSleevesAllowed = False                            'not allowed to work on a variable
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False                'elbow circumference variable
                    udtStyle.SleeveCuff = 0                        'set the cuff to nothing
                    udtStyleText.SleeveCuff = "No Cuff"             'sets the array selection to the zero
                    udtStyle.SleevePlacket = 0                     'set the placket to nothing
                    udtStyleText.SleevePlacket = "No Placket"            'sets the array selection to the zero
                    SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
                ' Hem shape 3 keeps lengths and cuffs but locks the hem circumference.
                Case 3
                    cmbSleeveHemCir.Enabled = False
                ' Hem shape 7 is the only case that opens the godet buttons. It also locks the
                ' cuff list without clearing the cuff.
                Case 7
                    bSleevesAllowed = False
                    SleeveGodetBtns(1).Enabled = True                    'enable medium godet
                    SleeveGodetBtns(2).Enabled = True
                    SleeveGodetBtns(3).Enabled = True
            End Select

            ' The list's enabled state follows bSleevesAllowed and its selection follows
            ' udtStyleText.SleeveCuff, so hem shapes 5 and 6 show No Cuff.
            modCollectionsControlArrays.lstSleeveCuffStyles.Enabled = bSleevesAllowed
            modCollectionsControlArrays.lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
        Catch ex As Exception
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the cmbSleeveLength drop-down with choices spaced 0.5 apart in English units or 1.25
    ''' apart in metric units. Two named styles use fixed ranges; all others run up to gdShWrist
    ''' plus 5. The box text is then rewritten from udtSetting.SleeveLength. Only iUnits 0 and 1 add
    ''' items, so any other value leaves the list empty. Both steps are exact binary fractions, so
    ''' the loops reach their upper bounds without drift.
    ''' </summary>
    Public Sub PMB05ChangeSleeveLength()
        '******************************************************************************
        'intent of this function is to change the sleeve length max displayed on the screen.
        'the sleeve length is stored in english units and converted as needed on the screen for display
        '******************************************************************************
        Dim dTmpLength As Double

        ' The list is cleared first so each call replaces the previous choices instead of adding
        ' to them.
        Try

            ' reset the combo box lists
            cmbSleeveLength.Properties.Items.Clear()
            'find the displayed distance
            'check for sleeve width that is variable with armhole to wrist measurement
            Select Case udtStyleText.UStyle
                ' Kimono Yoke with Pleats offers 6 to 20 by halves in English units, 29 items, or
                ' 15 to 50 by 1.25 in metric units, also 29 items.
                Case "Kimono Yoke with Pleats"
                    Select Case udtGlobal.iUnits
                        Case 0 'english
                            dTmpLength = 6
                            Do While dTmpLength <= 20
                                cmbSleeveLength.Properties.Items.Add(dTmpLength)
                                dTmpLength += 1 / 2
                            Loop
                        Case 1 'metric
                            dTmpLength = 15
                            Do While dTmpLength <= 50
                                ' Math.Round to one decimal uses the default round-half-to-even
                                ' rule, so 16.25 is listed as 16.2 and 18.75 as 18.8.
                                cmbSleeveLength.Properties.Items.Add(Math.Round(dTmpLength, 1))
                                dTmpLength += 1.25
                            Loop
                    End Select
                ' Square Hemline Top has a shorter range: 12 to 18 by halves, 13 items, or 30 to
                ' 45 by 1.25, also 13 items.
                Case "Square Hemline Top"
                    Select Case udtGlobal.iUnits
                        Case 0 'english
                            dTmpLength = 12
                            Do While dTmpLength <= 18
                                cmbSleeveLength.Properties.Items.Add(dTmpLength)
                                dTmpLength += 1 / 2
                            Loop
                        Case 1 'metric
                            dTmpLength = 30
                            Do While dTmpLength <= 45
                                cmbSleeveLength.Properties.Items.Add(Math.Round(dTmpLength, 1))
                                dTmpLength += 1.25
                            Loop
                    End Select
                Case Else
                    Select Case udtGlobal.iUnits
                        Case 0 'english
                            ' CInt rounds gdShWrist + 5 to the nearest whole number, with halves
                            ' going to even. A gdShWrist of 22.3 gives a top of 27 and 51 choices
                            ' from 2 to 27.
                            Dim dMaxLength As Double = CInt(gdShWrist + 5)
                            dTmpLength = 2
                            Do While dTmpLength <= dMaxLength
                                cmbSleeveLength.Properties.Items.Add(dTmpLength)
                                dTmpLength += 1 / 2
                            Loop
                        Case 1 'metric
                            ' The metric top is gdShWrist + 5 multiplied by udtGlobal.dUnits and
                            ' rounded to RoundUnits, and the list starts at 5. Unlike the English
                            ' branch, this bound is not rounded to a whole number.
                            Dim dMaxLength As Double = Math.Round((gdShWrist + 5) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            dTmpLength = 5
                            Do While dTmpLength <= dMaxLength
                                cmbSleeveLength.Properties.Items.Add(Math.Round(dTmpLength, 1))
                                dTmpLength += 1.25
                            Loop
                    End Select
            End Select
            ' The box text is set after the list is filled, from the stored length in display
            ' units rounded to RoundUnits. It need not equal any listed choice.
            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString


        Catch ex As Exception
            Dim strProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcedureName, ex)
        End Try

    End Sub

End Module
